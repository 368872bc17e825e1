<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FUsers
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
        Me.components = New System.ComponentModel.Container()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAddUser = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbFilter = New System.Windows.Forms.ComboBox()
        Me.btnRefreshLists = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGroupAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.gcUsers = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SurName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Mobile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EntryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Active = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmUsers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmViewEditUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmAddToGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmMakeInactive = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmMakeActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.gcMembersOf = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupMember = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmUserGroups = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmRemoveUserFromGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.gcUserGroups = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gcGroupMembers = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GSurname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGroupName = New DevExpress.XtraEditors.LabelControl()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TxtUserId = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.gcUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmUsers.SuspendLayout()
        CType(Me.gcMembersOf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmUserGroups.SuspendLayout()
        CType(Me.gcUserGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcGroupMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUserId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopPanel.Controls.Add(Me.BtnAddUser)
        Me.TopPanel.Controls.Add(Me.CmbFilter)
        Me.TopPanel.Controls.Add(Me.btnRefreshLists)
        Me.TopPanel.Controls.Add(Me.LabelControl1)
        Me.TopPanel.Controls.Add(Me.btnGroupAddNew)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TopPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1418, 60)
        Me.TopPanel.TabIndex = 0
        '
        'BtnAddUser
        '
        Me.BtnAddUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddUser.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddUser.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.BtnAddUser.Appearance.Options.UseFont = True
        Me.BtnAddUser.Appearance.Options.UseForeColor = True
        Me.BtnAddUser.Location = New System.Drawing.Point(916, 10)
        Me.BtnAddUser.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.BtnAddUser.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnAddUser.Name = "BtnAddUser"
        Me.BtnAddUser.Size = New System.Drawing.Size(139, 36)
        Me.BtnAddUser.TabIndex = 11
        Me.BtnAddUser.Text = "Add New User"
        '
        'CmbFilter
        '
        Me.CmbFilter.BackColor = System.Drawing.SystemColors.Window
        Me.CmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilter.FormattingEnabled = True
        Me.CmbFilter.Items.AddRange(New Object() {"ALL", "ACTIVE (YES)", "ACTIVE (NO)"})
        Me.CmbFilter.Location = New System.Drawing.Point(197, 18)
        Me.CmbFilter.Name = "CmbFilter"
        Me.CmbFilter.Size = New System.Drawing.Size(129, 21)
        Me.CmbFilter.TabIndex = 2
        '
        'btnRefreshLists
        '
        Me.btnRefreshLists.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshLists.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLists.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnRefreshLists.Appearance.Options.UseFont = True
        Me.btnRefreshLists.Appearance.Options.UseForeColor = True
        Me.btnRefreshLists.Location = New System.Drawing.Point(1262, 10)
        Me.btnRefreshLists.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnRefreshLists.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnRefreshLists.Name = "btnRefreshLists"
        Me.btnRefreshLists.Size = New System.Drawing.Size(139, 36)
        Me.btnRefreshLists.TabIndex = 1
        Me.btnRefreshLists.Text = "Refresh Lists"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(22, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(146, 25)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Users/Groups"
        '
        'btnGroupAddNew
        '
        Me.btnGroupAddNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGroupAddNew.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroupAddNew.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.btnGroupAddNew.Appearance.Options.UseFont = True
        Me.btnGroupAddNew.Appearance.Options.UseForeColor = True
        Me.btnGroupAddNew.Location = New System.Drawing.Point(1073, 10)
        Me.btnGroupAddNew.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.btnGroupAddNew.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnGroupAddNew.Name = "btnGroupAddNew"
        Me.btnGroupAddNew.Size = New System.Drawing.Size(139, 36)
        Me.btnGroupAddNew.TabIndex = 10
        Me.btnGroupAddNew.Text = "Add New Group"
        '
        'gcUsers
        '
        Me.gcUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcUsers.Location = New System.Drawing.Point(12, 91)
        Me.gcUsers.MainView = Me.GridView1
        Me.gcUsers.Name = "gcUsers"
        Me.gcUsers.Size = New System.Drawing.Size(1164, 419)
        Me.gcUsers.TabIndex = 1
        Me.gcUsers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Teal
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.UserID, Me.FirstName, Me.SurName, Me.Email, Me.Mobile, Me.Comment, Me.EntryDate, Me.Active})
        Me.GridView1.GridControl = Me.gcUsers
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'UserID
        '
        Me.UserID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserID.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.UserID.AppearanceHeader.Options.UseFont = True
        Me.UserID.AppearanceHeader.Options.UseForeColor = True
        Me.UserID.Caption = "ID"
        Me.UserID.FieldName = "UserKey"
        Me.UserID.Name = "UserID"
        Me.UserID.Visible = True
        Me.UserID.VisibleIndex = 0
        Me.UserID.Width = 30
        '
        'FirstName
        '
        Me.FirstName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.FirstName.AppearanceHeader.Options.UseFont = True
        Me.FirstName.AppearanceHeader.Options.UseForeColor = True
        Me.FirstName.Caption = "FirstName"
        Me.FirstName.FieldName = "FirstName"
        Me.FirstName.Name = "FirstName"
        Me.FirstName.OptionsColumn.FixedWidth = True
        Me.FirstName.Visible = True
        Me.FirstName.VisibleIndex = 1
        Me.FirstName.Width = 120
        '
        'SurName
        '
        Me.SurName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SurName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.SurName.AppearanceHeader.Options.UseFont = True
        Me.SurName.AppearanceHeader.Options.UseForeColor = True
        Me.SurName.Caption = "SurName"
        Me.SurName.FieldName = "Surname"
        Me.SurName.Name = "SurName"
        Me.SurName.OptionsColumn.FixedWidth = True
        Me.SurName.Visible = True
        Me.SurName.VisibleIndex = 2
        Me.SurName.Width = 120
        '
        'Email
        '
        Me.Email.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Email.AppearanceHeader.Options.UseFont = True
        Me.Email.AppearanceHeader.Options.UseForeColor = True
        Me.Email.Caption = "Email"
        Me.Email.FieldName = "Email"
        Me.Email.Name = "Email"
        Me.Email.OptionsColumn.FixedWidth = True
        Me.Email.Visible = True
        Me.Email.VisibleIndex = 3
        Me.Email.Width = 300
        '
        'Mobile
        '
        Me.Mobile.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobile.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Mobile.AppearanceHeader.Options.UseFont = True
        Me.Mobile.AppearanceHeader.Options.UseForeColor = True
        Me.Mobile.Caption = "Mobile"
        Me.Mobile.FieldName = "Mobile"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.OptionsColumn.FixedWidth = True
        Me.Mobile.Visible = True
        Me.Mobile.VisibleIndex = 4
        Me.Mobile.Width = 100
        '
        'Comment
        '
        Me.Comment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comment.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Comment.AppearanceHeader.Options.UseFont = True
        Me.Comment.AppearanceHeader.Options.UseForeColor = True
        Me.Comment.Caption = "Comment"
        Me.Comment.FieldName = "Comment"
        Me.Comment.Name = "Comment"
        Me.Comment.Visible = True
        Me.Comment.VisibleIndex = 5
        Me.Comment.Width = 300
        '
        'EntryDate
        '
        Me.EntryDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryDate.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.EntryDate.AppearanceHeader.Options.UseFont = True
        Me.EntryDate.AppearanceHeader.Options.UseForeColor = True
        Me.EntryDate.Caption = "Date Added"
        Me.EntryDate.FieldName = "EntryCreatedOn"
        Me.EntryDate.Name = "EntryDate"
        Me.EntryDate.Visible = True
        Me.EntryDate.VisibleIndex = 6
        Me.EntryDate.Width = 95
        '
        'Active
        '
        Me.Active.Caption = "Active"
        Me.Active.FieldName = "EntryCurrent"
        Me.Active.Name = "Active"
        Me.Active.Visible = True
        Me.Active.VisibleIndex = 7
        '
        'CmUsers
        '
        Me.CmUsers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmViewEditUser, Me.ToolStripMenuItem2, Me.TsmAddToGroup, Me.ToolStripMenuItem1, Me.TsmMakeInactive, Me.TsmMakeActive})
        Me.CmUsers.Name = "CmUsers"
        Me.CmUsers.Size = New System.Drawing.Size(151, 104)
        '
        'TsmViewEditUser
        '
        Me.TsmViewEditUser.Name = "TsmViewEditUser"
        Me.TsmViewEditUser.Size = New System.Drawing.Size(150, 22)
        Me.TsmViewEditUser.Text = "View/Edit User"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(147, 6)
        '
        'TsmAddToGroup
        '
        Me.TsmAddToGroup.Name = "TsmAddToGroup"
        Me.TsmAddToGroup.Size = New System.Drawing.Size(150, 22)
        Me.TsmAddToGroup.Text = "Add To Group"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(147, 6)
        '
        'TsmMakeInactive
        '
        Me.TsmMakeInactive.Name = "TsmMakeInactive"
        Me.TsmMakeInactive.Size = New System.Drawing.Size(150, 22)
        Me.TsmMakeInactive.Text = "Make Inactive"
        '
        'TsmMakeActive
        '
        Me.TsmMakeActive.Name = "TsmMakeActive"
        Me.TsmMakeActive.Size = New System.Drawing.Size(150, 22)
        Me.TsmMakeActive.Text = "Make Active"
        '
        'gcMembersOf
        '
        Me.gcMembersOf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcMembersOf.Location = New System.Drawing.Point(1182, 91)
        Me.gcMembersOf.MainView = Me.GridView2
        Me.gcMembersOf.Name = "gcMembersOf"
        Me.gcMembersOf.Size = New System.Drawing.Size(219, 250)
        Me.gcMembersOf.TabIndex = 2
        Me.gcMembersOf.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GroupMember})
        Me.GridView2.GridControl = Me.gcMembersOf
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "GroupKey"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 30
        '
        'GroupMember
        '
        Me.GroupMember.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupMember.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupMember.AppearanceHeader.Options.UseFont = True
        Me.GroupMember.AppearanceHeader.Options.UseForeColor = True
        Me.GroupMember.Caption = "Group Name"
        Me.GroupMember.FieldName = "GroupMember"
        Me.GroupMember.Name = "GroupMember"
        Me.GroupMember.Visible = True
        Me.GroupMember.VisibleIndex = 1
        Me.GroupMember.Width = 180
        '
        'CmUserGroups
        '
        Me.CmUserGroups.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmRemoveUserFromGroup})
        Me.CmUserGroups.Name = "CmUserGroups"
        Me.CmUserGroups.Size = New System.Drawing.Size(211, 26)
        '
        'TsmRemoveUserFromGroup
        '
        Me.TsmRemoveUserFromGroup.Name = "TsmRemoveUserFromGroup"
        Me.TsmRemoveUserFromGroup.Size = New System.Drawing.Size(210, 22)
        Me.TsmRemoveUserFromGroup.Text = "Remove User From Group"
        '
        'gcUserGroups
        '
        Me.gcUserGroups.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gcUserGroups.Location = New System.Drawing.Point(12, 541)
        Me.gcUserGroups.MainView = Me.GridView3
        Me.gcUserGroups.Name = "gcUserGroups"
        Me.gcUserGroups.Size = New System.Drawing.Size(211, 245)
        Me.gcUserGroups.TabIndex = 3
        Me.gcUserGroups.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GroupKey, Me.GroupName})
        Me.GridView3.GridControl = Me.gcUserGroups
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView3.OptionsSelection.MultiSelect = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'GroupKey
        '
        Me.GroupKey.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupKey.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupKey.AppearanceHeader.Options.UseFont = True
        Me.GroupKey.AppearanceHeader.Options.UseForeColor = True
        Me.GroupKey.Caption = "ID"
        Me.GroupKey.FieldName = "GroupKey"
        Me.GroupKey.Name = "GroupKey"
        Me.GroupKey.OptionsColumn.FixedWidth = True
        Me.GroupKey.Visible = True
        Me.GroupKey.VisibleIndex = 0
        Me.GroupKey.Width = 30
        '
        'GroupName
        '
        Me.GroupName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GroupName.AppearanceHeader.Options.UseFont = True
        Me.GroupName.AppearanceHeader.Options.UseForeColor = True
        Me.GroupName.Caption = "Group Name"
        Me.GroupName.FieldName = "GroupName"
        Me.GroupName.Name = "GroupName"
        Me.GroupName.Visible = True
        Me.GroupName.VisibleIndex = 1
        Me.GroupName.Width = 179
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(22, 66)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 19)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Users"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(22, 516)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 19)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Groups"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(1194, 66)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(77, 19)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Member of"
        '
        'gcGroupMembers
        '
        Me.gcGroupMembers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcGroupMembers.Location = New System.Drawing.Point(229, 541)
        Me.gcGroupMembers.MainView = Me.GridView4
        Me.gcGroupMembers.Name = "gcGroupMembers"
        Me.gcGroupMembers.Size = New System.Drawing.Size(501, 244)
        Me.gcGroupMembers.TabIndex = 7
        Me.gcGroupMembers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GFirstName, Me.GSurname, Me.GEmail})
        Me.GridView4.GridControl = Me.gcGroupMembers
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        '
        'GFirstName
        '
        Me.GFirstName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GFirstName.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GFirstName.AppearanceHeader.Options.UseFont = True
        Me.GFirstName.AppearanceHeader.Options.UseForeColor = True
        Me.GFirstName.Caption = "FirstName"
        Me.GFirstName.FieldName = "FirstName"
        Me.GFirstName.Name = "GFirstName"
        Me.GFirstName.OptionsColumn.FixedWidth = True
        Me.GFirstName.Visible = True
        Me.GFirstName.VisibleIndex = 0
        Me.GFirstName.Width = 120
        '
        'GSurname
        '
        Me.GSurname.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSurname.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GSurname.AppearanceHeader.Options.UseFont = True
        Me.GSurname.AppearanceHeader.Options.UseForeColor = True
        Me.GSurname.Caption = "Surname"
        Me.GSurname.FieldName = "Surname"
        Me.GSurname.Name = "GSurname"
        Me.GSurname.OptionsColumn.FixedWidth = True
        Me.GSurname.Visible = True
        Me.GSurname.VisibleIndex = 1
        Me.GSurname.Width = 120
        '
        'GEmail
        '
        Me.GEmail.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GEmail.AppearanceHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.GEmail.AppearanceHeader.Options.UseFont = True
        Me.GEmail.AppearanceHeader.Options.UseForeColor = True
        Me.GEmail.Caption = "Email"
        Me.GEmail.FieldName = "Email"
        Me.GEmail.Name = "GEmail"
        Me.GEmail.Visible = True
        Me.GEmail.VisibleIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(241, 516)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(113, 19)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Group Members"
        '
        'lblGroupName
        '
        Me.lblGroupName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGroupName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupName.Appearance.Options.UseFont = True
        Me.lblGroupName.Location = New System.Drawing.Point(360, 516)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(0, 19)
        Me.lblGroupName.TabIndex = 14
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 820)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1418, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TxtUserId
        '
        Me.TxtUserId.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUserId.Location = New System.Drawing.Point(1182, 347)
        Me.TxtUserId.Name = "TxtUserId"
        Me.TxtUserId.Size = New System.Drawing.Size(79, 20)
        Me.TxtUserId.TabIndex = 17
        Me.TxtUserId.Visible = False
        '
        'FUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1418, 842)
        Me.Controls.Add(Me.TxtUserId)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lblGroupName)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.gcGroupMembers)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.gcUserGroups)
        Me.Controls.Add(Me.gcMembersOf)
        Me.Controls.Add(Me.gcUsers)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FUsers"
        Me.Text = "frmDALRIVIOUsers"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.gcUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmUsers.ResumeLayout(False)
        CType(Me.gcMembersOf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmUserGroups.ResumeLayout(False)
        CType(Me.gcUserGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcGroupMembers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUserId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcUsers As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcMembersOf As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcUserGroups As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SurName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupMember As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGroupMembers As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GSurname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefreshLists As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mobile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EntryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGroupAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblGroupName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents CmUsers As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmMakeInactive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmMakeActive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Active As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbFilter As System.Windows.Forms.ComboBox
    Friend WithEvents BtnAddUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TsmAddToGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsmViewEditUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmUserGroups As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmRemoveUserFromGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtUserId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
