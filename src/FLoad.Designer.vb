<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLoad
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtQty = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPackage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGoodsDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtWeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeck = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCube = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHaulierInstructions = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCountryOfOrigin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCountryOfDestination = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDirection = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCollectionDelivery = New DevExpress.XtraEditors.TextEdit()
        Me.GroupLoad = New DevExpress.XtraEditors.GroupControl()
        Me.LblCollectFavorites = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpCollect = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblCollectName = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectName = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectAddress1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCollectAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectTown = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectTown = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectCounty = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectCounty = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectPostCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectCountry = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectCountry = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectReference = New DevExpress.XtraEditors.LabelControl()
        Me.txtCollectReference = New DevExpress.XtraEditors.TextEdit()
        Me.LblCollectDate = New DevExpress.XtraEditors.LabelControl()
        Me.deCollectDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupCollect = New DevExpress.XtraEditors.GroupControl()
        Me.LblDeliverFavorites = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpDeliver = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblDeliverName = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverName = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverAddress1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeliverAddress3 = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverTown = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverTown = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverCounty = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverCounty = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverPostCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverCountry = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverCountry = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverReference = New DevExpress.XtraEditors.LabelControl()
        Me.txtDeliverReference = New DevExpress.XtraEditors.TextEdit()
        Me.LblDeliverDate = New DevExpress.XtraEditors.LabelControl()
        Me.deDeliverDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupDeliver = New DevExpress.XtraEditors.GroupControl()
        Me.LblTripNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtTripNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblCarrier = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarrier = New DevExpress.XtraEditors.TextEdit()
        Me.LblDriver = New DevExpress.XtraEditors.LabelControl()
        Me.txtDriver = New DevExpress.XtraEditors.TextEdit()
        Me.LblVehicle = New DevExpress.XtraEditors.LabelControl()
        Me.txtVehicle = New DevExpress.XtraEditors.TextEdit()
        Me.grpTrip = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPackage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGoodsDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHaulierInstructions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCountryOfOrigin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCountryOfDestination.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCollectionDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupLoad.SuspendLayout()
        CType(Me.LookUpCollect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCollectReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCollectDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCollectDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCollect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCollect.SuspendLayout()
        CType(Me.LookUpDeliver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverTown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverCounty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliverReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDeliverDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupDeliver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDeliver.SuspendLayout()
        CType(Me.txtTripNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarrier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDriver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVehicle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.Text = "Quantity"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(90, 32)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(60, 20)
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(170, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.Text = "Package"
        '
        'txtPackage
        '
        Me.txtPackage.Location = New System.Drawing.Point(220, 32)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.Properties.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(190, 20)
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(6, 62)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.Text = "Description"
        '
        'txtGoodsDescription
        '
        Me.txtGoodsDescription.Location = New System.Drawing.Point(90, 58)
        Me.txtGoodsDescription.Name = "txtGoodsDescription"
        Me.txtGoodsDescription.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtGoodsDescription.Size = New System.Drawing.Size(320, 50)
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(6, 118)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl4.Text = "Weight"
        '
        'txtWeight
        '
        Me.txtWeight.EditValue = "0"
        Me.txtWeight.Location = New System.Drawing.Point(90, 114)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(60, 20)
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(170, 118)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl5.Text = "Deck"
        '
        'txtDeck
        '
        Me.txtDeck.EditValue = "0"
        Me.txtDeck.Location = New System.Drawing.Point(220, 114)
        Me.txtDeck.Name = "txtDeck"
        Me.txtDeck.Size = New System.Drawing.Size(50, 20)
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(290, 118)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl6.Text = "Cube"
        '
        'txtCube
        '
        Me.txtCube.EditValue = "0"
        Me.txtCube.Location = New System.Drawing.Point(330, 114)
        Me.txtCube.Name = "txtCube"
        Me.txtCube.Size = New System.Drawing.Size(50, 20)
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(6, 144)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl7.Text = "Rate"
        '
        'txtRate
        '
        Me.txtRate.EditValue = "0"
        Me.txtRate.Location = New System.Drawing.Point(90, 140)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(80, 20)
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(6, 170)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl8.Text = "Instructions"
        '
        'txtHaulierInstructions
        '
        Me.txtHaulierInstructions.Location = New System.Drawing.Point(90, 166)
        Me.txtHaulierInstructions.Name = "txtHaulierInstructions"
        Me.txtHaulierInstructions.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtHaulierInstructions.Size = New System.Drawing.Size(320, 50)
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(6, 226)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl9.Text = "Origin"
        '
        'TxtCountryOfOrigin
        '
        Me.TxtCountryOfOrigin.Location = New System.Drawing.Point(90, 222)
        Me.TxtCountryOfOrigin.Name = "TxtCountryOfOrigin"
        Me.TxtCountryOfOrigin.Properties.ReadOnly = True
        Me.TxtCountryOfOrigin.Size = New System.Drawing.Size(40, 20)
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(150, 226)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl10.Text = "Destination"
        '
        'TxtCountryOfDestination
        '
        Me.TxtCountryOfDestination.Location = New System.Drawing.Point(220, 222)
        Me.TxtCountryOfDestination.Name = "TxtCountryOfDestination"
        Me.TxtCountryOfDestination.Properties.ReadOnly = True
        Me.TxtCountryOfDestination.Size = New System.Drawing.Size(40, 20)
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(6, 252)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl11.Text = "Direction"
        '
        'TxtDirection
        '
        Me.TxtDirection.Location = New System.Drawing.Point(90, 248)
        Me.TxtDirection.Name = "TxtDirection"
        Me.TxtDirection.Properties.ReadOnly = True
        Me.TxtDirection.Size = New System.Drawing.Size(100, 20)
        '
        'TxtCollectionDelivery
        '
        Me.TxtCollectionDelivery.Location = New System.Drawing.Point(220, 248)
        Me.TxtCollectionDelivery.Name = "TxtCollectionDelivery"
        Me.TxtCollectionDelivery.Properties.ReadOnly = True
        Me.TxtCollectionDelivery.Size = New System.Drawing.Size(120, 20)
        '
        'GroupLoad
        '
        Me.GroupLoad.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLoad.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupLoad.AppearanceCaption.Options.UseFont = True
        Me.GroupLoad.AppearanceCaption.Options.UseForeColor = True
        Me.GroupLoad.Controls.Add(Me.LabelControl1)
        Me.GroupLoad.Controls.Add(Me.txtQty)
        Me.GroupLoad.Controls.Add(Me.LabelControl2)
        Me.GroupLoad.Controls.Add(Me.txtPackage)
        Me.GroupLoad.Controls.Add(Me.LabelControl3)
        Me.GroupLoad.Controls.Add(Me.txtGoodsDescription)
        Me.GroupLoad.Controls.Add(Me.LabelControl4)
        Me.GroupLoad.Controls.Add(Me.txtWeight)
        Me.GroupLoad.Controls.Add(Me.LabelControl5)
        Me.GroupLoad.Controls.Add(Me.txtDeck)
        Me.GroupLoad.Controls.Add(Me.LabelControl6)
        Me.GroupLoad.Controls.Add(Me.txtCube)
        Me.GroupLoad.Controls.Add(Me.LabelControl7)
        Me.GroupLoad.Controls.Add(Me.txtRate)
        Me.GroupLoad.Controls.Add(Me.LabelControl8)
        Me.GroupLoad.Controls.Add(Me.txtHaulierInstructions)
        Me.GroupLoad.Controls.Add(Me.LabelControl9)
        Me.GroupLoad.Controls.Add(Me.TxtCountryOfOrigin)
        Me.GroupLoad.Controls.Add(Me.LabelControl10)
        Me.GroupLoad.Controls.Add(Me.TxtCountryOfDestination)
        Me.GroupLoad.Controls.Add(Me.LabelControl11)
        Me.GroupLoad.Controls.Add(Me.TxtDirection)
        Me.GroupLoad.Controls.Add(Me.TxtCollectionDelivery)
        Me.GroupLoad.Location = New System.Drawing.Point(12, 12)
        Me.GroupLoad.Name = "GroupLoad"
        Me.GroupLoad.Size = New System.Drawing.Size(420, 330)
        Me.GroupLoad.Text = "Load Details"
        '
        'LblCollectFavorites
        '
        Me.LblCollectFavorites.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectFavorites.Appearance.Options.UseForeColor = True
        Me.LblCollectFavorites.Location = New System.Drawing.Point(6, 33)
        Me.LblCollectFavorites.Name = "LblCollectFavorites"
        Me.LblCollectFavorites.Size = New System.Drawing.Size(54, 13)
        Me.LblCollectFavorites.Text = "Favorites"
        '
        'LookUpCollect
        '
        Me.LookUpCollect.Location = New System.Drawing.Point(80, 29)
        Me.LookUpCollect.Name = "LookUpCollect"
        Me.LookUpCollect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpCollect.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpCollect.Properties.DropDownRows = 15
        Me.LookUpCollect.Properties.NullText = ""
        Me.LookUpCollect.Size = New System.Drawing.Size(310, 20)
        '
        'LblCollectName
        '
        Me.LblCollectName.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectName.Appearance.Options.UseForeColor = True
        Me.LblCollectName.Location = New System.Drawing.Point(6, 56)
        Me.LblCollectName.Name = "LblCollectName"
        Me.LblCollectName.Size = New System.Drawing.Size(24, 13)
        Me.LblCollectName.Text = "Name"
        '
        'txtCollectName
        '
        Me.txtCollectName.Location = New System.Drawing.Point(80, 52)
        Me.txtCollectName.Name = "txtCollectName"
        Me.txtCollectName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectName.Size = New System.Drawing.Size(310, 20)
        '
        'LblCollectAddress1
        '
        Me.LblCollectAddress1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectAddress1.Appearance.Options.UseForeColor = True
        Me.LblCollectAddress1.Location = New System.Drawing.Point(6, 79)
        Me.LblCollectAddress1.Name = "LblCollectAddress1"
        Me.LblCollectAddress1.Size = New System.Drawing.Size(42, 13)
        Me.LblCollectAddress1.Text = "Address"
        '
        'txtCollectAddress1
        '
        Me.txtCollectAddress1.Location = New System.Drawing.Point(80, 75)
        Me.txtCollectAddress1.Name = "txtCollectAddress1"
        Me.txtCollectAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress1.Size = New System.Drawing.Size(310, 20)
        '
        'txtCollectAddress2
        '
        Me.txtCollectAddress2.Location = New System.Drawing.Point(80, 98)
        Me.txtCollectAddress2.Name = "txtCollectAddress2"
        Me.txtCollectAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress2.Size = New System.Drawing.Size(310, 20)
        '
        'txtCollectAddress3
        '
        Me.txtCollectAddress3.Location = New System.Drawing.Point(80, 121)
        Me.txtCollectAddress3.Name = "txtCollectAddress3"
        Me.txtCollectAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectAddress3.Size = New System.Drawing.Size(310, 20)
        '
        'LblCollectTown
        '
        Me.LblCollectTown.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectTown.Appearance.Options.UseForeColor = True
        Me.LblCollectTown.Location = New System.Drawing.Point(6, 148)
        Me.LblCollectTown.Name = "LblCollectTown"
        Me.LblCollectTown.Size = New System.Drawing.Size(24, 13)
        Me.LblCollectTown.Text = "Town"
        '
        'txtCollectTown
        '
        Me.txtCollectTown.Location = New System.Drawing.Point(80, 144)
        Me.txtCollectTown.Name = "txtCollectTown"
        Me.txtCollectTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectTown.Size = New System.Drawing.Size(199, 20)
        '
        'LblCollectCounty
        '
        Me.LblCollectCounty.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectCounty.Appearance.Options.UseForeColor = True
        Me.LblCollectCounty.Location = New System.Drawing.Point(6, 171)
        Me.LblCollectCounty.Name = "LblCollectCounty"
        Me.LblCollectCounty.Size = New System.Drawing.Size(36, 13)
        Me.LblCollectCounty.Text = "County"
        '
        'txtCollectCounty
        '
        Me.txtCollectCounty.Location = New System.Drawing.Point(80, 167)
        Me.txtCollectCounty.Name = "txtCollectCounty"
        Me.txtCollectCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCounty.Size = New System.Drawing.Size(199, 20)
        '
        'LblCollectPostCode
        '
        Me.LblCollectPostCode.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectPostCode.Appearance.Options.UseForeColor = True
        Me.LblCollectPostCode.Location = New System.Drawing.Point(6, 194)
        Me.LblCollectPostCode.Name = "LblCollectPostCode"
        Me.LblCollectPostCode.Size = New System.Drawing.Size(48, 13)
        Me.LblCollectPostCode.Text = "PostCode"
        '
        'txtCollectPostCode
        '
        Me.txtCollectPostCode.Location = New System.Drawing.Point(80, 190)
        Me.txtCollectPostCode.Name = "txtCollectPostCode"
        Me.txtCollectPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectPostCode.Size = New System.Drawing.Size(82, 20)
        '
        'LblCollectCountry
        '
        Me.LblCollectCountry.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectCountry.Appearance.Options.UseForeColor = True
        Me.LblCollectCountry.Location = New System.Drawing.Point(6, 217)
        Me.LblCollectCountry.Name = "LblCollectCountry"
        Me.LblCollectCountry.Size = New System.Drawing.Size(42, 13)
        Me.LblCollectCountry.Text = "Country"
        '
        'txtCollectCountry
        '
        Me.txtCollectCountry.Location = New System.Drawing.Point(80, 213)
        Me.txtCollectCountry.Name = "txtCollectCountry"
        Me.txtCollectCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectCountry.Size = New System.Drawing.Size(244, 20)
        '
        'LblCollectReference
        '
        Me.LblCollectReference.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectReference.Appearance.Options.UseForeColor = True
        Me.LblCollectReference.Location = New System.Drawing.Point(6, 240)
        Me.LblCollectReference.Name = "LblCollectReference"
        Me.LblCollectReference.Size = New System.Drawing.Size(54, 13)
        Me.LblCollectReference.Text = "Reference"
        '
        'txtCollectReference
        '
        Me.txtCollectReference.Location = New System.Drawing.Point(80, 236)
        Me.txtCollectReference.Name = "txtCollectReference"
        Me.txtCollectReference.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCollectReference.Size = New System.Drawing.Size(244, 20)
        '
        'LblCollectDate
        '
        Me.LblCollectDate.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCollectDate.Appearance.Options.UseForeColor = True
        Me.LblCollectDate.Location = New System.Drawing.Point(6, 266)
        Me.LblCollectDate.Name = "LblCollectDate"
        Me.LblCollectDate.Size = New System.Drawing.Size(72, 13)
        Me.LblCollectDate.Text = "Collect Date"
        '
        'deCollectDate
        '
        Me.deCollectDate.EditValue = Nothing
        Me.deCollectDate.Location = New System.Drawing.Point(80, 262)
        Me.deCollectDate.Name = "deCollectDate"
        Me.deCollectDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCollectDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCollectDate.Properties.MaskSettings.Set("mask", "d")
        Me.deCollectDate.Size = New System.Drawing.Size(107, 20)
        '
        'GroupCollect
        '
        Me.GroupCollect.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCollect.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupCollect.AppearanceCaption.Options.UseFont = True
        Me.GroupCollect.AppearanceCaption.Options.UseForeColor = True
        Me.GroupCollect.Controls.Add(Me.LblCollectFavorites)
        Me.GroupCollect.Controls.Add(Me.LookUpCollect)
        Me.GroupCollect.Controls.Add(Me.LblCollectName)
        Me.GroupCollect.Controls.Add(Me.txtCollectName)
        Me.GroupCollect.Controls.Add(Me.LblCollectAddress1)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress1)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress2)
        Me.GroupCollect.Controls.Add(Me.txtCollectAddress3)
        Me.GroupCollect.Controls.Add(Me.LblCollectTown)
        Me.GroupCollect.Controls.Add(Me.txtCollectTown)
        Me.GroupCollect.Controls.Add(Me.LblCollectCounty)
        Me.GroupCollect.Controls.Add(Me.txtCollectCounty)
        Me.GroupCollect.Controls.Add(Me.LblCollectPostCode)
        Me.GroupCollect.Controls.Add(Me.txtCollectPostCode)
        Me.GroupCollect.Controls.Add(Me.LblCollectCountry)
        Me.GroupCollect.Controls.Add(Me.txtCollectCountry)
        Me.GroupCollect.Controls.Add(Me.LblCollectReference)
        Me.GroupCollect.Controls.Add(Me.txtCollectReference)
        Me.GroupCollect.Controls.Add(Me.LblCollectDate)
        Me.GroupCollect.Controls.Add(Me.deCollectDate)
        Me.GroupCollect.Location = New System.Drawing.Point(440, 12)
        Me.GroupCollect.Name = "GroupCollect"
        Me.GroupCollect.Size = New System.Drawing.Size(400, 330)
        Me.GroupCollect.Text = "Collect Details"
        '
        'LblDeliverFavorites
        '
        Me.LblDeliverFavorites.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverFavorites.Appearance.Options.UseForeColor = True
        Me.LblDeliverFavorites.Location = New System.Drawing.Point(6, 33)
        Me.LblDeliverFavorites.Name = "LblDeliverFavorites"
        Me.LblDeliverFavorites.Size = New System.Drawing.Size(54, 13)
        Me.LblDeliverFavorites.Text = "Favorites"
        '
        'LookUpDeliver
        '
        Me.LookUpDeliver.Location = New System.Drawing.Point(80, 29)
        Me.LookUpDeliver.Name = "LookUpDeliver"
        Me.LookUpDeliver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpDeliver.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DirectoryKey", "ID", 5, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpDeliver.Properties.DropDownRows = 15
        Me.LookUpDeliver.Properties.NullText = ""
        Me.LookUpDeliver.Size = New System.Drawing.Size(310, 20)
        '
        'LblDeliverName
        '
        Me.LblDeliverName.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverName.Appearance.Options.UseForeColor = True
        Me.LblDeliverName.Location = New System.Drawing.Point(6, 56)
        Me.LblDeliverName.Name = "LblDeliverName"
        Me.LblDeliverName.Size = New System.Drawing.Size(24, 13)
        Me.LblDeliverName.Text = "Name"
        '
        'txtDeliverName
        '
        Me.txtDeliverName.Location = New System.Drawing.Point(80, 52)
        Me.txtDeliverName.Name = "txtDeliverName"
        Me.txtDeliverName.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverName.Size = New System.Drawing.Size(310, 20)
        '
        'LblDeliverAddress1
        '
        Me.LblDeliverAddress1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverAddress1.Appearance.Options.UseForeColor = True
        Me.LblDeliverAddress1.Location = New System.Drawing.Point(6, 79)
        Me.LblDeliverAddress1.Name = "LblDeliverAddress1"
        Me.LblDeliverAddress1.Size = New System.Drawing.Size(42, 13)
        Me.LblDeliverAddress1.Text = "Address"
        '
        'txtDeliverAddress1
        '
        Me.txtDeliverAddress1.Location = New System.Drawing.Point(80, 75)
        Me.txtDeliverAddress1.Name = "txtDeliverAddress1"
        Me.txtDeliverAddress1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress1.Size = New System.Drawing.Size(310, 20)
        '
        'txtDeliverAddress2
        '
        Me.txtDeliverAddress2.Location = New System.Drawing.Point(80, 98)
        Me.txtDeliverAddress2.Name = "txtDeliverAddress2"
        Me.txtDeliverAddress2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress2.Size = New System.Drawing.Size(310, 20)
        '
        'txtDeliverAddress3
        '
        Me.txtDeliverAddress3.Location = New System.Drawing.Point(80, 121)
        Me.txtDeliverAddress3.Name = "txtDeliverAddress3"
        Me.txtDeliverAddress3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverAddress3.Size = New System.Drawing.Size(310, 20)
        '
        'LblDeliverTown
        '
        Me.LblDeliverTown.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverTown.Appearance.Options.UseForeColor = True
        Me.LblDeliverTown.Location = New System.Drawing.Point(6, 148)
        Me.LblDeliverTown.Name = "LblDeliverTown"
        Me.LblDeliverTown.Size = New System.Drawing.Size(24, 13)
        Me.LblDeliverTown.Text = "Town"
        '
        'txtDeliverTown
        '
        Me.txtDeliverTown.Location = New System.Drawing.Point(80, 144)
        Me.txtDeliverTown.Name = "txtDeliverTown"
        Me.txtDeliverTown.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverTown.Size = New System.Drawing.Size(199, 20)
        '
        'LblDeliverCounty
        '
        Me.LblDeliverCounty.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverCounty.Appearance.Options.UseForeColor = True
        Me.LblDeliverCounty.Location = New System.Drawing.Point(6, 171)
        Me.LblDeliverCounty.Name = "LblDeliverCounty"
        Me.LblDeliverCounty.Size = New System.Drawing.Size(36, 13)
        Me.LblDeliverCounty.Text = "County"
        '
        'txtDeliverCounty
        '
        Me.txtDeliverCounty.Location = New System.Drawing.Point(80, 167)
        Me.txtDeliverCounty.Name = "txtDeliverCounty"
        Me.txtDeliverCounty.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCounty.Size = New System.Drawing.Size(199, 20)
        '
        'LblDeliverPostCode
        '
        Me.LblDeliverPostCode.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverPostCode.Appearance.Options.UseForeColor = True
        Me.LblDeliverPostCode.Location = New System.Drawing.Point(6, 194)
        Me.LblDeliverPostCode.Name = "LblDeliverPostCode"
        Me.LblDeliverPostCode.Size = New System.Drawing.Size(48, 13)
        Me.LblDeliverPostCode.Text = "PostCode"
        '
        'txtDeliverPostCode
        '
        Me.txtDeliverPostCode.Location = New System.Drawing.Point(80, 190)
        Me.txtDeliverPostCode.Name = "txtDeliverPostCode"
        Me.txtDeliverPostCode.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverPostCode.Size = New System.Drawing.Size(82, 20)
        '
        'LblDeliverCountry
        '
        Me.LblDeliverCountry.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverCountry.Appearance.Options.UseForeColor = True
        Me.LblDeliverCountry.Location = New System.Drawing.Point(6, 217)
        Me.LblDeliverCountry.Name = "LblDeliverCountry"
        Me.LblDeliverCountry.Size = New System.Drawing.Size(42, 13)
        Me.LblDeliverCountry.Text = "Country"
        '
        'txtDeliverCountry
        '
        Me.txtDeliverCountry.Location = New System.Drawing.Point(80, 213)
        Me.txtDeliverCountry.Name = "txtDeliverCountry"
        Me.txtDeliverCountry.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverCountry.Size = New System.Drawing.Size(244, 20)
        '
        'LblDeliverReference
        '
        Me.LblDeliverReference.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverReference.Appearance.Options.UseForeColor = True
        Me.LblDeliverReference.Location = New System.Drawing.Point(6, 240)
        Me.LblDeliverReference.Name = "LblDeliverReference"
        Me.LblDeliverReference.Size = New System.Drawing.Size(54, 13)
        Me.LblDeliverReference.Text = "Reference"
        '
        'txtDeliverReference
        '
        Me.txtDeliverReference.Location = New System.Drawing.Point(80, 236)
        Me.txtDeliverReference.Name = "txtDeliverReference"
        Me.txtDeliverReference.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDeliverReference.Size = New System.Drawing.Size(244, 20)
        '
        'LblDeliverDate
        '
        Me.LblDeliverDate.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDeliverDate.Appearance.Options.UseForeColor = True
        Me.LblDeliverDate.Location = New System.Drawing.Point(6, 266)
        Me.LblDeliverDate.Name = "LblDeliverDate"
        Me.LblDeliverDate.Size = New System.Drawing.Size(72, 13)
        Me.LblDeliverDate.Text = "Deliver Date"
        '
        'deDeliverDate
        '
        Me.deDeliverDate.EditValue = Nothing
        Me.deDeliverDate.Location = New System.Drawing.Point(80, 262)
        Me.deDeliverDate.Name = "deDeliverDate"
        Me.deDeliverDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDeliverDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDeliverDate.Properties.MaskSettings.Set("mask", "d")
        Me.deDeliverDate.Size = New System.Drawing.Size(107, 20)
        '
        'GroupDeliver
        '
        Me.GroupDeliver.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupDeliver.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupDeliver.AppearanceCaption.Options.UseFont = True
        Me.GroupDeliver.AppearanceCaption.Options.UseForeColor = True
        Me.GroupDeliver.Controls.Add(Me.LblDeliverFavorites)
        Me.GroupDeliver.Controls.Add(Me.LookUpDeliver)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverName)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverName)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverAddress1)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress1)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress2)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverAddress3)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverTown)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverTown)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverCounty)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverCounty)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverPostCode)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverPostCode)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverCountry)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverCountry)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverReference)
        Me.GroupDeliver.Controls.Add(Me.txtDeliverReference)
        Me.GroupDeliver.Controls.Add(Me.LblDeliverDate)
        Me.GroupDeliver.Controls.Add(Me.deDeliverDate)
        Me.GroupDeliver.Location = New System.Drawing.Point(848, 12)
        Me.GroupDeliver.Name = "GroupDeliver"
        Me.GroupDeliver.Size = New System.Drawing.Size(400, 330)
        Me.GroupDeliver.Text = "Deliver Details"
        '
        'LblTripNo
        '
        Me.LblTripNo.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblTripNo.Appearance.Options.UseForeColor = True
        Me.LblTripNo.Location = New System.Drawing.Point(6, 36)
        Me.LblTripNo.Name = "LblTripNo"
        Me.LblTripNo.Size = New System.Drawing.Size(42, 13)
        Me.LblTripNo.Text = "Trip No"
        '
        'txtTripNo
        '
        Me.txtTripNo.EditValue = "N/A"
        Me.txtTripNo.Location = New System.Drawing.Point(56, 32)
        Me.txtTripNo.Name = "txtTripNo"
        Me.txtTripNo.Properties.ReadOnly = True
        Me.txtTripNo.Size = New System.Drawing.Size(80, 20)
        '
        'LblCarrier
        '
        Me.LblCarrier.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblCarrier.Appearance.Options.UseForeColor = True
        Me.LblCarrier.Location = New System.Drawing.Point(180, 36)
        Me.LblCarrier.Name = "LblCarrier"
        Me.LblCarrier.Size = New System.Drawing.Size(42, 13)
        Me.LblCarrier.Text = "Carrier"
        '
        'txtCarrier
        '
        Me.txtCarrier.EditValue = "N/A"
        Me.txtCarrier.Location = New System.Drawing.Point(230, 32)
        Me.txtCarrier.Name = "txtCarrier"
        Me.txtCarrier.Properties.ReadOnly = True
        Me.txtCarrier.Size = New System.Drawing.Size(200, 20)
        '
        'LblDriver
        '
        Me.LblDriver.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblDriver.Appearance.Options.UseForeColor = True
        Me.LblDriver.Location = New System.Drawing.Point(470, 36)
        Me.LblDriver.Name = "LblDriver"
        Me.LblDriver.Size = New System.Drawing.Size(36, 13)
        Me.LblDriver.Text = "Driver"
        '
        'txtDriver
        '
        Me.txtDriver.EditValue = "N/A"
        Me.txtDriver.Location = New System.Drawing.Point(520, 32)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.Properties.ReadOnly = True
        Me.txtDriver.Size = New System.Drawing.Size(150, 20)
        '
        'LblVehicle
        '
        Me.LblVehicle.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LblVehicle.Appearance.Options.UseForeColor = True
        Me.LblVehicle.Location = New System.Drawing.Point(720, 36)
        Me.LblVehicle.Name = "LblVehicle"
        Me.LblVehicle.Size = New System.Drawing.Size(42, 13)
        Me.LblVehicle.Text = "Vehicle"
        '
        'txtVehicle
        '
        Me.txtVehicle.EditValue = "N/A"
        Me.txtVehicle.Location = New System.Drawing.Point(770, 32)
        Me.txtVehicle.Name = "txtVehicle"
        Me.txtVehicle.Properties.ReadOnly = True
        Me.txtVehicle.Size = New System.Drawing.Size(120, 20)
        '
        'grpTrip
        '
        Me.grpTrip.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTrip.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpTrip.AppearanceCaption.Options.UseFont = True
        Me.grpTrip.AppearanceCaption.Options.UseForeColor = True
        Me.grpTrip.Controls.Add(Me.LblTripNo)
        Me.grpTrip.Controls.Add(Me.txtTripNo)
        Me.grpTrip.Controls.Add(Me.LblCarrier)
        Me.grpTrip.Controls.Add(Me.txtCarrier)
        Me.grpTrip.Controls.Add(Me.LblDriver)
        Me.grpTrip.Controls.Add(Me.txtDriver)
        Me.grpTrip.Controls.Add(Me.LblVehicle)
        Me.grpTrip.Controls.Add(Me.txtVehicle)
        Me.grpTrip.Location = New System.Drawing.Point(12, 350)
        Me.grpTrip.Name = "grpTrip"
        Me.grpTrip.Size = New System.Drawing.Size(1236, 66)
        Me.grpTrip.Text = "Trip Details"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Location = New System.Drawing.Point(1066, 428)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 34)
        Me.btnSave.Text = "&Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Location = New System.Drawing.Point(1160, 428)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 34)
        Me.btnCancel.Text = "&Cancel"
        '
        'FLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1260, 494)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grpTrip)
        Me.Controls.Add(Me.GroupDeliver)
        Me.Controls.Add(Me.GroupCollect)
        Me.Controls.Add(Me.GroupLoad)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Load Viewer"
        CType(Me.txtQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPackage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGoodsDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaulierInstructions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCountryOfOrigin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCountryOfDestination.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCollectionDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLoad.ResumeLayout(False)
        Me.GroupLoad.PerformLayout()
        CType(Me.LookUpCollect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCollectReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deCollectDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deCollectDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCollect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCollect.ResumeLayout(False)
        Me.GroupCollect.PerformLayout()
        CType(Me.LookUpDeliver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverTown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverCounty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliverReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDeliverDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupDeliver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDeliver.ResumeLayout(False)
        Me.GroupDeliver.PerformLayout()
        CType(Me.txtTripNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarrier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDriver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTrip.ResumeLayout(False)
        Me.grpTrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPackage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGoodsDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWeight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeck As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCube As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHaulierInstructions As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCountryOfOrigin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCountryOfDestination As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDirection As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCollectionDelivery As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupLoad As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCollectFavorites As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpCollect As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblCollectName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectAddress1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCollectAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCollectAddress3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectTown As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectTown As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectCounty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectPostCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectPostCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCollectReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCollectDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deCollectDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupCollect As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDeliverFavorites As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpDeliver As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblDeliverName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverAddress1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeliverAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeliverAddress3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverTown As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverTown As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverCounty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverCounty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverPostCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverPostCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverCountry As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliverReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDeliverDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deDeliverDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupDeliver As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTripNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTripNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCarrier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCarrier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDriver As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDriver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVehicle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVehicle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpTrip As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
