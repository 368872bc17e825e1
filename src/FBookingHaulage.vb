<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field below is declared WithEvents, so a method with a Handles clause on one of them
    ''' is bound to whatever instance the field currently holds. Assigning a new instance moves
    ''' those handlers to it, and assigning Nothing leaves them unbound.
    ''' </summary>
    Friend WithEvents MnuAddCostRevenueItem As ToolStripMenuItem
    Friend WithEvents BtnCollectFavorite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddCollect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDeliverFavorite As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddDeliver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTownLookupCollect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTownLookupDeliver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' CWeight and LoadCWeight are grid columns, not controls. Being Friend, they can be reached
    ''' from any code in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents CWeight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoadCWeight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These two DateEdit fields are separate editors, and nothing in these declarations links the
    ''' two dates or orders them.
    ''' </summary>
    Friend WithEvents DeRequestedCollectDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DeRequestedDeliverDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CeFinanceComplete As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' An ImageCollection holds images by index and is a component rather than a visible control,
    ''' so it does not appear on the form itself.
    ''' </summary>
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents MnuEditCostRevenueItem As ToolStripMenuItem
    ''' <summary>
    ''' Separators like this one and the others below divide groups of menu items visually.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents MnuDeleteCostRevenueItem As ToolStripMenuItem
    Friend WithEvents CostRevenueKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtOrigin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDestination As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents MnuMarkAsCollected As ToolStripMenuItem
    Friend WithEvents MnuMarkAsDelivered As ToolStripMenuItem
    Friend WithEvents BtnOpenBooking As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBookingCreatedOn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MnuUseCost As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents InvoiceReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnViewBookingEvents As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' TextEdit1 and TextEdit2 keep generic designer names, so any code that refers to them must
    ''' use these exact names.
    ''' </summary>
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents MnuDeleteLoad As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripSeparator
    Friend WithEvents MnuDeleteItem As ToolStripMenuItem

    ''' <summary>
    ''' This is also a plain Integer that reads 0 until set. Any meaning given to its values comes
    ''' from the code that assigns it, not from this declaration.
    ''' </summary>
    Public BookingType As Integer
End Class
