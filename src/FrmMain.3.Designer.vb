Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ColorScheme2 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim ExplorerBarGroup9 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim ExplorerBarItem35 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem36 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem37 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem38 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup10 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem49 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem50 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem51 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem52 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup11 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem67 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem68 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem69 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem70 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup12 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem85 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem86 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem87 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem88 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup13 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem112 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem113 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem114 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem115 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup14 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem130 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup15 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem134 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem135 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup16 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem136 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Me.ctrOp2CBFAlarm_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2TCSAlarm_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2LeakageAlarm2_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2LeakageAlarm1_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2AuxTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2RemoteTestTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.ctrOp2PanelTestTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2Leakage2Trip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp2Leakage1Trip_X10 = New System.Windows.Forms.CheckBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.ctrOp2ZCTFault_X10 = New System.Windows.Forms.CheckBox()
        Me.btnWriteOutputSet_X10 = New System.Windows.Forms.Button()
        Me.GroupBox94 = New System.Windows.Forms.GroupBox()
        Me.ctrRly1FuncLogic_X10 = New System.Windows.Forms.ComboBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.ctrOp1InputTestTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrRly1Func_X10 = New System.Windows.Forms.ComboBox()
        Me.ctrOp1AuxTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp1RemoteTestTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.ctrOp1PanelTestTrip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp1Leakage2Trip_X10 = New System.Windows.Forms.CheckBox()
        Me.ctrOp1Leakage1Trip_X10 = New System.Windows.Forms.CheckBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.ctrOp1ZCTFault_X10 = New System.Windows.Forms.CheckBox()
        Me.UiTabPage7 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.GroupBox90 = New System.Windows.Forms.GroupBox()
        Me.txtTotFaultRecords = New System.Windows.Forms.TextBox()
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.chbFaultRecords = New System.Windows.Forms.CheckBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.BtnUpdateRecord_FaultRecords = New System.Windows.Forms.Button()
        Me.btnDeleteSelectedRCRD_FaultRecords = New System.Windows.Forms.Button()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.btnDeleteAllRCRD_FaultRecords = New System.Windows.Forms.Button()
        Me.UiTabPage8 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.GroupBox92 = New System.Windows.Forms.GroupBox()
        Me.txtTotEventRecords = New System.Windows.Forms.TextBox()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX()
        Me.btnDeleteSelectedRCRD_EventRecords = New System.Windows.Forms.Button()
        Me.BtnUpdateRecord_EventRecords = New System.Windows.Forms.Button()
        Me.btnDeleteAllRCRD_EventRecords = New System.Windows.Forms.Button()
        Me.StatusLabel1 = New System.Windows.Forms.Label()
        Me.StatusLabel3 = New System.Windows.Forms.Label()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.btnReadFrmRelay = New System.Windows.Forms.Button()
        Me.btnWriteAllSet = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerX10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerX15 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.explorerBarHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridEX_AlarmRecMK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UiTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab2.SuspendLayout()
        Me.UiTabPage9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        CType(Me.ctrCLPULevel_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrCLPUDelay_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrTimeWindow_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.ctrtIdmdDly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIdmdThreshold_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.ctrLCDOnTime_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.ctrECTPri_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrLCTPri_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.ctrThml_T_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_k_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Trip_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Alrm_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThmlThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.ctrEFLowTMS_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.ctrIxHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIxHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        CType(Me.ctrILowTms_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        CType(Me.ctrIHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage11.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.ctrThml_T_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_k_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Trip_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Alrm_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThmlThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        CType(Me.ctrEFLowTms_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        CType(Me.ctrIxHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIxHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        CType(Me.ctrILowTms_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        CType(Me.ctrIHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage12.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GrpBoxInput2.SuspendLayout()
        CType(Me.ctrIp2AuxTimer_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp2TCSDly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxInput1.SuspendLayout()
        CType(Me.ctrIp1AuxTimer_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TCSDly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage13.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GrpRelayIRF_MK2200L.SuspendLayout()
        Me.GrpBoxRelay4_MK2200L.SuspendLayout()
        CType(Me.ctrOp4CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRelay3_MK2200L.SuspendLayout()
        CType(Me.ctrOp3CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRelay2_MK2200L.SuspendLayout()
        CType(Me.ctrOp2CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRelay1_MK2200L.SuspendLayout()
        Me.UiTabPage31.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.GroupBox119.SuspendLayout()
        Me.GroupBox116.SuspendLayout()
        Me.GroupBox115.SuspendLayout()
        Me.GroupBox117.SuspendLayout()
        Me.GroupBox113.SuspendLayout()
        CType(Me.GridEX_AlarmRecMerCsELR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox114.SuspendLayout()
        Me.GroupBox118.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_MerCsELR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox120.SuspendLayout()
        Me.GroupBox121.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        CType(Me.GridEX_AlarmRecX30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.UiTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab3.SuspendLayout()
        Me.UiTabPage14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        CType(Me.ctrtIdmdDly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIdmdThreshold_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox51.SuspendLayout()
        CType(Me.ctrCLPULevel_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrCLPUDelay_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrTimeWindow_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox53.SuspendLayout()
        CType(Me.ctrLCDOnTime_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        CType(Me.ctrLCTPri_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrECTPri_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox105.SuspendLayout()
        Me.GroupBox106.SuspendLayout()
        CType(Me.ctrThml_T_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_k_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Trip_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Alrm_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThmlThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        CType(Me.ctrIxHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIxHighDly_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox93.SuspendLayout()
        CType(Me.ctrILowTms_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowDly_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox104.SuspendLayout()
        CType(Me.ctrIHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIHighDly_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        CType(Me.ctrEFLowTMS_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox62.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G1_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.GroupBox111.SuspendLayout()
        Me.GroupBox112.SuspendLayout()
        CType(Me.ctrThml_T_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_k_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Trip_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThml_Alrm_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrThmlThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox107.SuspendLayout()
        Me.GroupBox108.SuspendLayout()
        CType(Me.ctrIxHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIxHighDly_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox109.SuspendLayout()
        CType(Me.ctrILowTms_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowDly_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrILowThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox110.SuspendLayout()
        CType(Me.ctrIHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIHighDly_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        CType(Me.ctrEFLowTms_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox59.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G2_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GrpBoxInp2_X30.SuspendLayout()
        CType(Me.ctrIp2AuxTimer_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp2TCSDly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxInp1_X30.SuspendLayout()
        CType(Me.ctrIp1AuxTimer_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TCSDly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.GrpBoxRly4Out_X30.SuspendLayout()
        CType(Me.ctrOp4CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRly3Out_X30.SuspendLayout()
        CType(Me.ctrOp3CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRly2Out_X30.SuspendLayout()
        CType(Me.ctrOp2CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRly1Out_X30.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        CType(Me.GridEX_AlarmRecX20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox71.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.UiTabPage6.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.UiTab4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab4.SuspendLayout()
        Me.UiTabPage19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        CType(Me.ctrCLPULevel_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrCLPUDelay_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrTimeWindow_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox75.SuspendLayout()
        CType(Me.ctrLCDOnTime_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.GroupBox82.SuspendLayout()
        Me.GroupBox83.SuspendLayout()
        CType(Me.ctrECTPri_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox84.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        CType(Me.ctrEFLowTMS_G1_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G1_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G1_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox86.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G1_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G1_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBox87.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        CType(Me.ctrEFLowTms_G2_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowDly_G2_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFLowThreshold_G2_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox89.SuspendLayout()
        CType(Me.ctrEFHighThreshold_G2_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrEFHighDly_G2_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.GrpBoxInp1_X20.SuspendLayout()
        CType(Me.ctrIp1AuxTimer_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TCSDly_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.GrpBoxRly2Out_X20.SuspendLayout()
        CType(Me.ctrOp2CBFP_Dly_X20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxRly1Out_X20.SuspendLayout()
        Me.UiTabPage32.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.GroupBox122.SuspendLayout()
        CType(Me.GridEX_AlarmRecX15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox123.SuspendLayout()
        Me.GroupBox124.SuspendLayout()
        Me.GroupBox125.SuspendLayout()
        Me.GroupBox126.SuspendLayout()
        Me.GroupBox127.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox128.SuspendLayout()
        Me.GroupBox129.SuspendLayout()
        Me.GroupBox130.SuspendLayout()
        Me.UiTabPage33.SuspendLayout()
        CType(Me.UiTab6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab6.SuspendLayout()
        Me.UiTabPage34.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.GroupBox142.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.GroupBox131.SuspendLayout()
        CType(Me.ctrLCDOnTime_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox132.SuspendLayout()
        Me.GroupBox133.SuspendLayout()
        Me.GroupBox134.SuspendLayout()
        Me.UiTabPage35.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.GroupBox135.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P2_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel58.SuspendLayout()
        Me.GroupBox136.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P1_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel63.SuspendLayout()
        Me.UiTabPage36.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.GroupBox137.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P2_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel69.SuspendLayout()
        Me.GroupBox138.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P1_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel74.SuspendLayout()
        Me.UiTabPage37.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.GroupBox139.SuspendLayout()
        CType(Me.ctrIp1TCSDelay_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TimerDelay_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage38.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.GroupBox143.SuspendLayout()
        Me.GroupBox140.SuspendLayout()
        CType(Me.ctrOp2CBFDelay_X15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox141.SuspendLayout()
        Me.UiTabPage24.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.GroupBox95.SuspendLayout()
        CType(Me.GridEX_AlarmRecX10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox96.SuspendLayout()
        Me.GroupBox97.SuspendLayout()
        Me.GroupBox98.SuspendLayout()
        Me.GroupBox99.SuspendLayout()
        Me.GroupBox100.SuspendLayout()
        CType(Me.ctrAutoUpdateInterval_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox101.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.UiTabPage25.SuspendLayout()
        CType(Me.UiTab5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab5.SuspendLayout()
        Me.UiTabPage26.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        CType(Me.ctrLCDOnTime_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.UiTabPage27.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel37.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P2_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel36.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P1_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        Me.UiTabPage28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel35.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P2_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P1_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.UiTabPage29.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        CType(Me.ctrIp1TCSDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TimerDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage30.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        CType(Me.ctrIp1CBFDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox94.SuspendLayout()
        Me.UiTabPage7.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorScheme2
        '
        ColorScheme2.ActiveCaptionColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        ColorScheme2.ActiveCaptionTextColor = System.Drawing.Color.White
        ColorScheme2.ControlColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ColorScheme2.ControlDarkColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        ColorScheme2.ControlTextColor = System.Drawing.Color.Black
        ColorScheme2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ColorScheme2.GrayTextColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        ColorScheme2.HighlightColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        ColorScheme2.HighlightTextColor = System.Drawing.Color.White
        ColorScheme2.InfoColor = System.Drawing.Color.White
        ColorScheme2.InfoTextColor = System.Drawing.Color.Black
        ColorScheme2.MenuColor = System.Drawing.Color.White
        ColorScheme2.MenuTextColor = System.Drawing.Color.Black
        ColorScheme2.Name = "Scheme0"
        ColorScheme2.OfficeCustomColor = System.Drawing.Color.Empty
        ColorScheme2.UseThemes = False
        ColorScheme2.VisualStyle = Janus.Windows.Common.VisualStyle.Default
        ColorScheme2.WindowColor = System.Drawing.Color.White
        ColorScheme2.WindowTextColor = System.Drawing.Color.Black
        Me.VisualStyleManager1.ColorSchemes.Add(ColorScheme2)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.explorerBarHome)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1008, 714)
        Me.SplitContainer1.SplitterDistance = 184
        Me.SplitContainer1.TabIndex = 8
        '
        'explorerBarHome
        '
        Me.explorerBarHome.BackgroundFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.explorerBarHome.BackgroundFormatStyle.FontStrikeout = Janus.Windows.ExplorerBar.TriState.True
        Me.explorerBarHome.BackgroundFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.explorerBarHome.BackgroundThemeStyle = Janus.Windows.ExplorerBar.BackgroundThemeStyle.Reserved2
        Me.explorerBarHome.BlendColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.explorerBarHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.explorerBarHome.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.explorerBarHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ExplorerBarGroup9.Cursor = System.Windows.Forms.Cursors.Default
        ExplorerBarGroup9.Expanded = False
        ExplorerBarGroup9.Icon = CType(resources.GetObject("ExplorerBarGroup9.Icon"), System.Drawing.Icon)
        ExplorerBarItem35.Key = "MK2200L_Status"
        ExplorerBarItem35.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        ExplorerBarItem35.Text = "Status Information"
        ExplorerBarItem35.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem36.Key = "MK2200L_Config"
        ExplorerBarItem36.Text = "Configuration"
        ExplorerBarItem36.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem37.Key = "MK2200L_FaultRecords"
        ExplorerBarItem37.Text = "Fault Records"
        ExplorerBarItem37.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem38.Key = "MK2200L_EventRecords"
        ExplorerBarItem38.Text = "Event Records"
        ExplorerBarItem38.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup9.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem35, ExplorerBarItem36, ExplorerBarItem37, ExplorerBarItem38})
        ExplorerBarGroup9.Key = "GrpMK2200L"
        ExplorerBarGroup9.Text = "MK2200L/X60"
        ExplorerBarGroup10.Expanded = False
        ExplorerBarGroup10.Icon = CType(resources.GetObject("ExplorerBarGroup10.Icon"), System.Drawing.Icon)
        ExplorerBarItem49.Key = "X30_Status"
        ExplorerBarItem49.Text = "Status Information"
        ExplorerBarItem49.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem50.Key = "X30_Config"
        ExplorerBarItem50.Text = "Configuration"
        ExplorerBarItem50.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem51.Key = "X30_FaultRecords"
        ExplorerBarItem51.Text = "Fault Records"
        ExplorerBarItem51.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem52.Key = "X30_EventRecords"
        ExplorerBarItem52.Text = "Event Records"
        ExplorerBarItem52.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup10.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem49, ExplorerBarItem50, ExplorerBarItem51, ExplorerBarItem52})
        ExplorerBarGroup10.Key = "GrpX30"
        ExplorerBarGroup10.Text = "X30"
        ExplorerBarGroup11.Expanded = False
        ExplorerBarGroup11.Icon = CType(resources.GetObject("ExplorerBarGroup11.Icon"), System.Drawing.Icon)
        ExplorerBarItem67.Key = "X20_Status"
        ExplorerBarItem67.Text = "Status Information"
        ExplorerBarItem67.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem68.Key = "X20_Config"
        ExplorerBarItem68.Text = "Configuration"
        ExplorerBarItem68.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem69.Key = "X20_FaultRecords"
        ExplorerBarItem69.Text = "Fault Records"
        ExplorerBarItem69.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem70.Key = "X20_EventRecords"
        ExplorerBarItem70.Text = "Event Records"
        ExplorerBarItem70.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup11.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem67, ExplorerBarItem68, ExplorerBarItem69, ExplorerBarItem70})
        ExplorerBarGroup11.Key = "GrpX20"
        ExplorerBarGroup11.Text = "X20"
        ExplorerBarGroup12.Expanded = False
        ExplorerBarGroup12.Icon = CType(resources.GetObject("ExplorerBarGroup12.Icon"), System.Drawing.Icon)
        ExplorerBarItem85.Key = "X15_Status"
        ExplorerBarItem85.Text = "Status Information"
        ExplorerBarItem85.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem86.Key = "X15_Config"
        ExplorerBarItem86.Text = "Configuration"
        ExplorerBarItem86.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem87.Key = "X15_FaultRecords"
        ExplorerBarItem87.Text = "Fault Records"
        ExplorerBarItem87.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem88.Key = "X15_EventRecords"
        ExplorerBarItem88.Text = "Event Records"
        ExplorerBarItem88.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup12.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem85, ExplorerBarItem86, ExplorerBarItem87, ExplorerBarItem88})
        ExplorerBarGroup12.Key = "GrpX15"
        ExplorerBarGroup12.Text = "X15"
        ExplorerBarGroup12.Visible = False
        ExplorerBarGroup13.Expanded = False
        ExplorerBarGroup13.Icon = CType(resources.GetObject("ExplorerBarGroup13.Icon"), System.Drawing.Icon)
        ExplorerBarItem112.Key = "X10_Status"
        ExplorerBarItem112.Text = "Status Information"
        ExplorerBarItem112.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem113.Key = "X10_Config"
        ExplorerBarItem113.Text = "Configuration"
        ExplorerBarItem113.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem114.Key = "X10_FaultRecords"
        ExplorerBarItem114.Text = "Fault Records"
        ExplorerBarItem114.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem115.Key = "X10_EventRecords"
        ExplorerBarItem115.Text = "Event Records"
        ExplorerBarItem115.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup13.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem112, ExplorerBarItem113, ExplorerBarItem114, ExplorerBarItem115})
        ExplorerBarGroup13.Key = "GrpX10"
        ExplorerBarGroup13.Text = "X10"
        ExplorerBarGroup14.Icon = CType(resources.GetObject("ExplorerBarGroup14.Icon"), System.Drawing.Icon)
        ExplorerBarItem130.Key = "MerCs_ELR_Status"
        ExplorerBarItem130.Text = "Status Information"
        ExplorerBarItem130.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup14.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem130})
        ExplorerBarGroup14.Key = "GrpMerCsELR"
        ExplorerBarGroup14.Text = "MerCs ELR"
        ExplorerBarGroup14.Visible = False
        ExplorerBarGroup15.Expanded = False
        ExplorerBarGroup15.Icon = CType(resources.GetObject("ExplorerBarGroup15.Icon"), System.Drawing.Icon)
        ExplorerBarItem134.Key = "FaultRecords"
        ExplorerBarItem134.Text = "Fault Records"
        ExplorerBarItem134.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarItem135.Key = "EventRecords"
        ExplorerBarItem135.Text = "Event Records"
        ExplorerBarItem135.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup15.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem134, ExplorerBarItem135})
        ExplorerBarGroup15.Key = "GrpAnalyse"
        ExplorerBarGroup15.Text = "Analyse Data"
        ExplorerBarGroup16.Cursor = System.Windows.Forms.Cursors.Default
        ExplorerBarGroup16.Expanded = False
        ExplorerBarGroup16.Icon = CType(resources.GetObject("ExplorerBarGroup16.Icon"), System.Drawing.Icon)
        ExplorerBarItem136.Key = "Password"
        ExplorerBarItem136.Shortcut = System.Windows.Forms.Shortcut.ShiftF4
        ExplorerBarItem136.Text = "Change Password"
        ExplorerBarItem136.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
        ExplorerBarGroup16.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem136})
        ExplorerBarGroup16.Key = "GrpAdmin"
        ExplorerBarGroup16.Text = "Administration"
        Me.explorerBarHome.Groups.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarGroup() {ExplorerBarGroup9, ExplorerBarGroup10, ExplorerBarGroup11, ExplorerBarGroup12, ExplorerBarGroup13, ExplorerBarGroup14, ExplorerBarGroup15, ExplorerBarGroup16})
        Me.explorerBarHome.GroupSeparation = 15
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.AliceBlue
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.explorerBarHome.GroupsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.Moccasin
        Me.explorerBarHome.HeaderRoundedCorners = Janus.Windows.ExplorerBar.HeaderRoundCorners.Bottom
        Me.explorerBarHome.ItemsStateStyles.FormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.explorerBarHome.ItemsStateStyles.HotFormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
        Me.explorerBarHome.ItemsStateStyles.HotFormatStyle.ForeColor = System.Drawing.Color.Navy
        Me.explorerBarHome.ItemsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ItemsStateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.explorerBarHome.Location = New System.Drawing.Point(0, 0)
        Me.explorerBarHome.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.explorerBarHome.Name = "explorerBarHome"
        Me.explorerBarHome.ScrollBarStyle.ControlColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.HoverBaseColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.HoverBlendColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.ScrollBarColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.Size = New System.Drawing.Size(184, 714)
        Me.explorerBarHome.SpecialGroupsStateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.explorerBarHome.SpecialGroupsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.explorerBarHome.SpecialGroupsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.TabIndex = 5
        Me.explorerBarHome.TopMargin = 10
        Me.explorerBarHome.UseCompatibleTextRendering = False
        Me.explorerBarHome.VisualStyleAreas.BackgroundStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2007
        Me.explorerBarHome.VisualStyleAreas.GroupHeaderStyle = Janus.Windows.ExplorerBar.VisualStyle.VS2005
        Me.explorerBarHome.VisualStyleAreas.HoverItemStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2003
        Me.explorerBarHome.VisualStyleAreas.ItemsStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2007
        Me.explorerBarHome.VisualStyleManager = Me.VisualStyleManager1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnReadFrmRelay)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnWriteAllSet)
        Me.SplitContainer3.Size = New System.Drawing.Size(820, 714)
        Me.SplitContainer3.SplitterDistance = 647
        Me.SplitContainer3.TabIndex = 9
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.UiTab1)
        Me.SplitContainer4.Size = New System.Drawing.Size(820, 647)
        Me.SplitContainer4.SplitterDistance = 27
        Me.SplitContainer4.TabIndex = 12
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHelp, Me.tsbExportRecords, Me.tsbRemoteTrip, Me.tsbRemoteEDM, Me.ToolStripSeparator2, Me.tsbLoad, Me.tsbSave, Me.ToolStripSeparator3, Me.tsbResetRelayPwd, Me.tsbCommSetting, Me.tsbExportToExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.Size = New System.Drawing.Size(820, 27)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbHelp
        '
        Me.tsbHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAbout})
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(80, 24)
        Me.tsbHelp.Text = "Help"
        '
        'tsmAbout
        '
        Me.tsmAbout.Name = "tsmAbout"
        Me.tsmAbout.Size = New System.Drawing.Size(125, 26)
        Me.tsmAbout.Text = "About"
        '
        'tsbExportRecords
        '
        Me.tsbExportRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportRecords.Name = "tsbExportRecords"
        Me.tsbExportRecords.Size = New System.Drawing.Size(157, 24)
        Me.tsbExportRecords.Text = "Export Alarm Records"
        '
        'tsbRemoteTrip
        '
        Me.tsbRemoteTrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRemoteTrip.Name = "tsbRemoteTrip"
        Me.tsbRemoteTrip.Size = New System.Drawing.Size(94, 24)
        Me.tsbRemoteTrip.Text = "Remote Trip"
        '
        'tsbRemoteEDM
        '
        Me.tsbRemoteEDM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRemoteEDM.Name = "tsbRemoteEDM"
        Me.tsbRemoteEDM.Size = New System.Drawing.Size(101, 24)
        Me.tsbRemoteEDM.Text = "Remote EDM"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsbLoad
        '
        Me.tsbLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLoad.Name = "tsbLoad"
        Me.tsbLoad.Size = New System.Drawing.Size(97, 24)
        Me.tsbLoad.Text = "Load Setting"
        '
        'tsbSave
        '
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(95, 24)
        Me.tsbSave.Text = "Save Setting"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tsbResetRelayPwd
        '
        Me.tsbResetRelayPwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbResetRelayPwd.Name = "tsbResetRelayPwd"
        Me.tsbResetRelayPwd.Size = New System.Drawing.Size(154, 24)
        Me.tsbResetRelayPwd.Text = "Reset Relay Password"
        '
        'tsbCommSetting
        '
        Me.tsbCommSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCommSetting.Name = "tsbCommSetting"
        Me.tsbCommSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsbCommSetting.Size = New System.Drawing.Size(169, 24)
        Me.tsbCommSetting.Text = "Communication Setting"
        '
        'tsbExportToExcel
        '
        Me.tsbExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Size = New System.Drawing.Size(112, 24)
        Me.tsbExportToExcel.Text = "Export to Excel"
        '
        'UiTab1
        '
        Me.UiTab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Enabled = False
        Me.UiTab1.FirstTabOffset = 3
        Me.UiTab1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTab1.Location = New System.Drawing.Point(0, 0)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(820, 616)
        Me.UiTab1.TabIndex = 12
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage31, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage32, Me.UiTabPage33, Me.UiTabPage24, Me.UiTabPage25, Me.UiTabPage7, Me.UiTabPage8})
        Me.UiTab1.TabsStateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTab1.TabsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.Panel2)
        Me.UiTabPage1.Key = "MK2200L_Status"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 31)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(818, 584)
        Me.UiTabPage1.StateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "MK2200L Status Information"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.lbl_Rlystatus_MK2200L)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.lbl_ActiveGrp_MK2200L)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.lbl_Freq_MK2200L)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(818, 584)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GridEX_AlarmRecMK2200L)
        Me.GroupBox6.Controls.Add(Me.btnDeleteSelectedRCRD_MK2200L)
        Me.GroupBox6.Controls.Add(Me.btnDeleteAllRCRD_MK2200L)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(480, 20)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(333, 563)
        Me.GroupBox6.TabIndex = 64
        Me.GroupBox6.TabStop = False
    End Sub

End Class
