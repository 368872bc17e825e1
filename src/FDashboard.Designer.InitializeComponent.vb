Partial Class FDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl
        Me.btnRefreshStats = New DevExpress.XtraEditors.SimpleButton
        Me.TxtMyCompany = New DevExpress.XtraEditors.TextEdit
        Me.GbThisWeeksActivity = New DevExpress.XtraEditors.GroupControl
        Me.LblThisWeekNo = New DevExpress.XtraEditors.LabelControl
        Me.PeDay7 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay6 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay5 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay4 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay3 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay2 = New DevExpress.XtraEditors.PictureEdit
        Me.PeDay1 = New DevExpress.XtraEditors.PictureEdit
        Me.LblUnDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LblDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LbLDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned7 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned6 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned5 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned4 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned3 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned2 = New DevExpress.XtraEditors.LabelControl
        Me.LblUnAssigned1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries7 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries6 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries5 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries4 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries3 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries2 = New DevExpress.XtraEditors.LabelControl
        Me.LblDeliveries1 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate7 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate6 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate5 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate4 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate3 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate2 = New DevExpress.XtraEditors.LabelControl
        Me.LblDate1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay7 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay6 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay5 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay4 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay3 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay2 = New DevExpress.XtraEditors.LabelControl
        Me.LblDay1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit
        Me.GbLastWeeksActivity = New DevExpress.XtraEditors.GroupControl
        Me.LblLastWeekNo = New DevExpress.XtraEditors.LabelControl
        Me.PeLwDay7 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay6 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay5 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay4 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay3 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay2 = New DevExpress.XtraEditors.PictureEdit
        Me.PeLwDay1 = New DevExpress.XtraEditors.PictureEdit
        Me.LblLwUnDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned7 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned6 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned5 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned4 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned3 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned2 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwUnAssigned1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries7 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries6 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries5 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries4 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries3 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries2 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDeliveries1 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate7 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate6 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate5 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate4 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate3 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate2 = New DevExpress.XtraEditors.LabelControl
        Me.LBlLwDate1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay7 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay6 = New DevExpress.XtraEditors.LabelControl
        Me.LbLLwDay5 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay4 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay3 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay2 = New DevExpress.XtraEditors.LabelControl
        Me.LblLwDay1 = New DevExpress.XtraEditors.LabelControl
        Me.GbNextWeeksActivity = New DevExpress.XtraEditors.GroupControl
        Me.LblNextWeekNo = New DevExpress.XtraEditors.LabelControl
        Me.PeNwDay7 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay6 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay5 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay4 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay3 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay2 = New DevExpress.XtraEditors.PictureEdit
        Me.PeNwDay1 = New DevExpress.XtraEditors.PictureEdit
        Me.LblNwUnDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered7 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered6 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered5 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered4 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered3 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered2 = New DevExpress.XtraEditors.LabelControl
        Me.LbLNwDelivered1 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned7 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned6 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned5 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned4 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned3 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned2 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwUnAssigned1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries7 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries6 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries5 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries4 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries3 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries2 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDeliveries1 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate7 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate6 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate5 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate4 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate3 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate2 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDate1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay7 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay6 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay5 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay4 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay3 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay2 = New DevExpress.XtraEditors.LabelControl
        Me.LblNwDay1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.BtnViewUndeliveredLoads = New DevExpress.XtraEditors.SimpleButton
        Me.DeDeliverDate = New DevExpress.XtraEditors.DateEdit
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.TxtMyCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbThisWeeksActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbThisWeeksActivity.SuspendLayout()
        CType(Me.PeDay7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeDay1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbLastWeeksActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbLastWeeksActivity.SuspendLayout()
        CType(Me.PeLwDay7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeLwDay1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbNextWeeksActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbNextWeeksActivity.SuspendLayout()
        CType(Me.PeNwDay7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeNwDay1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.DeDeliverDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeDeliverDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Form parts 
        '
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
    End Sub

End Class
