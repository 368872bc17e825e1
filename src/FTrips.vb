' Designer-generated part of a DevExpress XtraForm that declares the form's controls: context-menu
' items, grid columns, search and filter editors, and print, search and reset buttons. Each
' control is a WithEvents field, so handler methods of this partial class can attach to it with
' Handles clauses. The last three private fields hold working state, not controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared Friend, so any code in the same assembly can reach these menu items, columns and
    ''' editors directly, not only this form.
    ''' </summary>
    Friend WithEvents MnuLoadCollected As ToolStripMenuItem
    Friend WithEvents MnuLoadDelivered As ToolStripMenuItem
    Friend WithEvents MnuEmailHaulageNote As ToolStripMenuItem
    Friend WithEvents BtnRestoreColumns As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Weight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cube As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Deck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MnuViewLoad As ToolStripMenuItem
    Friend WithEvents CbDirection As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Tripkey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtSearchKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MnuTripManager As ToolStripMenuItem
    Friend WithEvents RgSearch As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnResetToAll As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Separator items only draw a dividing line between groups of menu entries.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem10 As ToolStripSeparator
    Friend WithEvents MnuRemoveFromTrip As ToolStripMenuItem
    Friend WithEvents CustomerRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerContact As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Instructions As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Origin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Destination As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnPrintShuntList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpCustomer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InstructionsEdited As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnPrintRateDiscrepancy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MnuSubContractorCosts As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripSeparator
    Friend WithEvents MnuVehicleTripReport As ToolStripMenuItem
    Friend WithEvents MnuReAssignTripToAnotherVehicle As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As ToolStripSeparator
    Friend WithEvents BtnPrintGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents mnuSubContractorTripReport As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents MnuSendTripToVehicle As ToolStripMenuItem
    Friend WithEvents BookingStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerName As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Declared without a size, so the array is Nothing until an array is assigned, and reading its
    ''' Length before then throws a NullReferenceException.
    ''' </summary>
    Private AssignLoads() As Integer
    ''' <summary>
    ''' A TreeListHitInfo describes what lies under a point of a TreeList after a hit test; this
    ''' field stays Nothing until one is stored.
    ''' </summary>
    Private SelectedNodeInfo As DevExpress.XtraTreeList.TreeListHitInfo
    ''' <summary>
    ''' Starts at 0, which in DevExpress grids is the handle of the first data row, so the default
    ''' value cannot mean that no row is chosen.
    ''' </summary>
    Private RowHandleSelected As Integer
End Class
