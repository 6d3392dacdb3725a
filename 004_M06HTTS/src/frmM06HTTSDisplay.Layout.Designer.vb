Partial Class frmM06HTTSDisplay
	Inherits System.Windows.Forms.Form

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuMenu = New System.Windows.Forms.MenuStrip
        Me.MnuFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCOMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTemperatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCelsiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFahrenheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMetricToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuImperialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAddOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuDevDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuLoggerShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.lblLED_RX1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.fraResetAlarm01 = New System.Windows.Forms.GroupBox
        Me.btnResetAlarm01 = New System.Windows.Forms.Button
        Me.fraTemperature01 = New System.Windows.Forms.GroupBox
        Me.lblTemperature01 = New System.Windows.Forms.Label
        Me.fraRelays01 = New System.Windows.Forms.GroupBox
        Me.lblRelayAlarmPre01 = New System.Windows.Forms.Label
        Me.lblRelayAlarmInfo01 = New System.Windows.Forms.Label
        Me.lblRelayAlarmMain01 = New System.Windows.Forms.Label
        Me.lblRelayFault01 = New System.Windows.Forms.Label
        Me.fraSmokelevel01 = New System.Windows.Forms.GroupBox
        Me.lblSmokelevel01 = New System.Windows.Forms.Label
        Me.fraGraph01 = New System.Windows.Forms.Panel
        Me.fraAlarmInfoLevel01 = New System.Windows.Forms.Panel
        Me.lblAlarmInfoLevel01 = New System.Windows.Forms.Label
        Me.picAlarmInfoLevel01 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmInfoLevel01 = New System.Windows.Forms.PictureBox
        Me.picAlarmInfoLevelLine01 = New System.Windows.Forms.PictureBox
        Me.fraAlarmPreLevel01 = New System.Windows.Forms.Panel
        Me.lblAlarmPreLevel01 = New System.Windows.Forms.Label
        Me.picAlarmPreLevel01 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmPreLevel01 = New System.Windows.Forms.PictureBox
        Me.picAlarmPreLevelLine01 = New System.Windows.Forms.PictureBox
        Me.fraAlarmLevel01 = New System.Windows.Forms.Panel
        Me.lblAlarmLevel01 = New System.Windows.Forms.Label
        Me.picAlarmLevel01 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmLevel01 = New System.Windows.Forms.PictureBox
        Me.picAlarmLevelLine01 = New System.Windows.Forms.PictureBox
        Me.lblGraph01_4 = New System.Windows.Forms.Label
        Me.lblGraph01_10 = New System.Windows.Forms.Label
        Me.lblGraph01_9 = New System.Windows.Forms.Label
        Me.lblGraph01_8 = New System.Windows.Forms.Label
        Me.lblGraph01_7 = New System.Windows.Forms.Label
        Me.lblGraph01_6 = New System.Windows.Forms.Label
        Me.lblGraph01_5 = New System.Windows.Forms.Label
        Me.lblGraph01_3 = New System.Windows.Forms.Label
        Me.lblGraph01_2 = New System.Windows.Forms.Label
        Me.lblGraph01_1 = New System.Windows.Forms.Label
        Me.lblGraph01_0 = New System.Windows.Forms.Label
        Me.picGraph01 = New System.Windows.Forms.PictureBox
        Me.fraStatus01 = New System.Windows.Forms.GroupBox
        Me.lblLEDSwitchOff01 = New System.Windows.Forms.Label
        Me.picLEDSwitchOff01 = New System.Windows.Forms.PictureBox
        Me.picSwitchOff01 = New System.Windows.Forms.PictureBox
        Me.lblLEDFault01 = New System.Windows.Forms.Label
        Me.lblLEDPower01 = New System.Windows.Forms.Label
        Me.picFault01 = New System.Windows.Forms.PictureBox
        Me.picPower01 = New System.Windows.Forms.PictureBox
        Me.picLEDPower01 = New System.Windows.Forms.PictureBox
        Me.picLEDFault01 = New System.Windows.Forms.PictureBox
        Me.fraAirFlow01 = New System.Windows.Forms.GroupBox
        Me.lblAirFlow01 = New System.Windows.Forms.Label
        Me.fraGauge01 = New System.Windows.Forms.Panel
        Me.lblGauge01_2 = New System.Windows.Forms.Label
        Me.lblGauge01_1 = New System.Windows.Forms.Label
        Me.lblGauge01_0 = New System.Windows.Forms.Label
        Me.picGauge01 = New System.Windows.Forms.PictureBox
        Me.fraDetectorState01 = New System.Windows.Forms.GroupBox
        Me.fraGraph02 = New System.Windows.Forms.Panel
        Me.lblGraph02_4 = New System.Windows.Forms.Label
        Me.lblGraph02_10 = New System.Windows.Forms.Label
        Me.lblGraph02_9 = New System.Windows.Forms.Label
        Me.lblGraph02_8 = New System.Windows.Forms.Label
        Me.lblGraph02_7 = New System.Windows.Forms.Label
        Me.lblGraph02_6 = New System.Windows.Forms.Label
        Me.lblGraph02_5 = New System.Windows.Forms.Label
        Me.lblGraph02_3 = New System.Windows.Forms.Label
        Me.lblGraph02_2 = New System.Windows.Forms.Label
        Me.lblGraph02_1 = New System.Windows.Forms.Label
        Me.lblGraph02_0 = New System.Windows.Forms.Label
        Me.picGraph02 = New System.Windows.Forms.PictureBox
        Me.lblDetectorState01 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.fraSoftwareMainbord01 = New System.Windows.Forms.GroupBox
        Me.lblSoftwareMainboardD01 = New System.Windows.Forms.Label
        Me.lblSoftwareMainboard01 = New System.Windows.Forms.Label
        Me.fraDetector01 = New System.Windows.Forms.GroupBox
        Me.lblSerialDetectorD01 = New System.Windows.Forms.Label
        Me.lblSoftwareDetectorD01 = New System.Windows.Forms.Label
        Me.lblSoftwareDetector01 = New System.Windows.Forms.Label
        Me.lblSerialDetector01 = New System.Windows.Forms.Label
        Me.lblConnector01 = New System.Windows.Forms.Label
        Me.lblDiagnosticLED01 = New System.Windows.Forms.Label
        Me.lblAirflowInit01 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblSensitivityD01 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblSensitivity01 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAlarmDelayD01 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblAlarmDelay01 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAirflowThreshold01 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAirflowThresholdD01 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblFaultDelay01 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblFaultDelayD01 = New System.Windows.Forms.Label
        Me.picDIL_9_01 = New System.Windows.Forms.PictureBox
        Me.picDIL_8_01 = New System.Windows.Forms.PictureBox
        Me.chkFaultLatch01 = New System.Windows.Forms.CheckBox
        Me.picDIL_7_01 = New System.Windows.Forms.PictureBox
        Me.lblFaultLatchD01 = New System.Windows.Forms.Label
        Me.picDIL_6_01 = New System.Windows.Forms.PictureBox
        Me.chkLogicSens01 = New System.Windows.Forms.CheckBox
        Me.picDIL_5_01 = New System.Windows.Forms.PictureBox
        Me.lblLogicSensD01 = New System.Windows.Forms.Label
        Me.picDIL_4_01 = New System.Windows.Forms.PictureBox
        Me.picDIL_0_01 = New System.Windows.Forms.PictureBox
        Me.picDIL_3_01 = New System.Windows.Forms.PictureBox
        Me.picDIL_On = New System.Windows.Forms.PictureBox
        Me.picDIL_2_01 = New System.Windows.Forms.PictureBox
        Me.picDIL_Off = New System.Windows.Forms.PictureBox
        Me.picDIL_1_01 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.fraStatus02 = New System.Windows.Forms.GroupBox
        Me.lblLEDSwitchOff02 = New System.Windows.Forms.Label
        Me.picLEDSwitchOff02 = New System.Windows.Forms.PictureBox
        Me.picSwitchOff02 = New System.Windows.Forms.PictureBox
        Me.lblLEDFault02 = New System.Windows.Forms.Label
        Me.lblLEDPower02 = New System.Windows.Forms.Label
        Me.picFault02 = New System.Windows.Forms.PictureBox
        Me.picPower02 = New System.Windows.Forms.PictureBox
        Me.picLEDPower02 = New System.Windows.Forms.PictureBox
        Me.picLEDFault02 = New System.Windows.Forms.PictureBox
        Me.fraRelays02 = New System.Windows.Forms.GroupBox
        Me.lblRelayAlarmPre02 = New System.Windows.Forms.Label
        Me.lblRelayAlarmInfo02 = New System.Windows.Forms.Label
        Me.lblRelayAlarmMain02 = New System.Windows.Forms.Label
        Me.lblRelayFault02 = New System.Windows.Forms.Label
        Me.fraResetAlarm02 = New System.Windows.Forms.GroupBox
        Me.btnResetAlarm02 = New System.Windows.Forms.Button
        Me.fraTemperature02 = New System.Windows.Forms.GroupBox
        Me.lblTemperature02 = New System.Windows.Forms.Label
        Me.fraAirFlow02 = New System.Windows.Forms.GroupBox
        Me.lblAirFlow02 = New System.Windows.Forms.Label
        Me.fraGauge02 = New System.Windows.Forms.Panel
        Me.lblGauge02_2 = New System.Windows.Forms.Label
        Me.lblGauge02_1 = New System.Windows.Forms.Label
        Me.lblGauge02_0 = New System.Windows.Forms.Label
        Me.picGauge02 = New System.Windows.Forms.PictureBox
        Me.fraSmokelevel02 = New System.Windows.Forms.GroupBox
        Me.lblSmokelevel02 = New System.Windows.Forms.Label
        Me.fraGraph03 = New System.Windows.Forms.Panel
        Me.fraAlarmInfoLevel02 = New System.Windows.Forms.Panel
        Me.lblAlarmInfoLevel02 = New System.Windows.Forms.Label
        Me.picAlarmInfoLevel02 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmInfoLevel02 = New System.Windows.Forms.PictureBox
        Me.picAlarmInfoLevelLine02 = New System.Windows.Forms.PictureBox
        Me.fraAlarmPreLevel02 = New System.Windows.Forms.Panel
        Me.lblAlarmPreLevel02 = New System.Windows.Forms.Label
        Me.picAlarmPreLevel02 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmPreLevel02 = New System.Windows.Forms.PictureBox
        Me.picAlarmPreLevelLine02 = New System.Windows.Forms.PictureBox
        Me.fraAlarmLevel02 = New System.Windows.Forms.Panel
        Me.lblAlarmLevel02 = New System.Windows.Forms.Label
        Me.picAlarmLevel02 = New System.Windows.Forms.PictureBox
        Me.picLEDAlarmLevel02 = New System.Windows.Forms.PictureBox
        Me.picAlarmLevelLine02 = New System.Windows.Forms.PictureBox
        Me.lblGraph03_4 = New System.Windows.Forms.Label
        Me.lblGraph03_10 = New System.Windows.Forms.Label
        Me.lblGraph03_9 = New System.Windows.Forms.Label
        Me.lblGraph03_8 = New System.Windows.Forms.Label
        Me.lblGraph03_7 = New System.Windows.Forms.Label
        Me.lblGraph03_6 = New System.Windows.Forms.Label
        Me.lblGraph03_5 = New System.Windows.Forms.Label
        Me.lblGraph03_3 = New System.Windows.Forms.Label
        Me.lblGraph03_2 = New System.Windows.Forms.Label
        Me.lblGraph03_1 = New System.Windows.Forms.Label
        Me.lblGraph03_0 = New System.Windows.Forms.Label
        Me.picGraph03 = New System.Windows.Forms.PictureBox
        Me.fraDetectorState02 = New System.Windows.Forms.GroupBox
        Me.fraGraph04 = New System.Windows.Forms.Panel
        Me.lblGraph04_4 = New System.Windows.Forms.Label
        Me.lblGraph04_10 = New System.Windows.Forms.Label
        Me.lblGraph04_9 = New System.Windows.Forms.Label
        Me.lblGraph04_8 = New System.Windows.Forms.Label
        Me.lblGraph04_7 = New System.Windows.Forms.Label
        Me.lblGraph04_6 = New System.Windows.Forms.Label
        Me.lblGraph04_5 = New System.Windows.Forms.Label
        Me.lblGraph04_3 = New System.Windows.Forms.Label
        Me.lblGraph04_2 = New System.Windows.Forms.Label
        Me.lblGraph04_1 = New System.Windows.Forms.Label
        Me.lblGraph04_0 = New System.Windows.Forms.Label
        Me.picGraph04 = New System.Windows.Forms.PictureBox
        Me.lblDetectorState02 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.fraSoftwareMainbord02 = New System.Windows.Forms.GroupBox
        Me.lblSoftwareMainboardD02 = New System.Windows.Forms.Label
        Me.lblSoftwareMainboard02 = New System.Windows.Forms.Label
        Me.fraDetector02 = New System.Windows.Forms.GroupBox
        Me.lblSerialDetectorD02 = New System.Windows.Forms.Label
        Me.lblSerialDetector02 = New System.Windows.Forms.Label
        Me.lblSoftwareDetectorD02 = New System.Windows.Forms.Label
        Me.lblSoftwareDetector02 = New System.Windows.Forms.Label
        Me.lblConnector02 = New System.Windows.Forms.Label
        Me.lblDiagnosticLED02 = New System.Windows.Forms.Label
        Me.lblAirflowInit02 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblSensitivityD02 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblSensitivity02 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblAlarmDelayD02 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblAlarmDelay02 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblAirflowThreshold02 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblAirflowThresholdD02 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblFaultDelay02 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblFaultDelayD02 = New System.Windows.Forms.Label
        Me.picDIL_9_02 = New System.Windows.Forms.PictureBox
        Me.picDIL_8_02 = New System.Windows.Forms.PictureBox
        Me.chkFaultLatch02 = New System.Windows.Forms.CheckBox
        Me.picDIL_7_02 = New System.Windows.Forms.PictureBox
        Me.lblFaultLatchD02 = New System.Windows.Forms.Label
        Me.picDIL_6_02 = New System.Windows.Forms.PictureBox
        Me.chkLogicSens02 = New System.Windows.Forms.CheckBox
        Me.picDIL_5_02 = New System.Windows.Forms.PictureBox
        Me.lblLogicSensD02 = New System.Windows.Forms.Label
        Me.picDIL_4_02 = New System.Windows.Forms.PictureBox
        Me.picDIL_0_02 = New System.Windows.Forms.PictureBox
        Me.picDIL_3_02 = New System.Windows.Forms.PictureBox
        Me.picDIL_2_02 = New System.Windows.Forms.PictureBox
        Me.picDIL_1_02 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.fraMessagesDetector02 = New System.Windows.Forms.GroupBox
        Me.lblErrDetectorComFault02 = New System.Windows.Forms.Label
        Me.picErrDetectorComFault02 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowTooSmall02 = New System.Windows.Forms.Label
        Me.picErrAirflowTooSmall02 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowTooLarge02 = New System.Windows.Forms.Label
        Me.picErrAirflowTooLarge02 = New System.Windows.Forms.PictureBox
        Me.lblErrDetectorDusty02 = New System.Windows.Forms.Label
        Me.lblErrAirPressure02 = New System.Windows.Forms.Label
        Me.picErrDetectorDusty02 = New System.Windows.Forms.PictureBox
        Me.lblErrProgramFault02 = New System.Windows.Forms.Label
        Me.picErrAirPressure02 = New System.Windows.Forms.PictureBox
        Me.picErrProgramFault02 = New System.Windows.Forms.PictureBox
        Me.lblErrDetectorFault02 = New System.Windows.Forms.Label
        Me.picErrDetectorFault02 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowLimit02 = New System.Windows.Forms.Label
        Me.picErrAirflowLimit02 = New System.Windows.Forms.PictureBox
        Me.fraMessagesMainboard = New System.Windows.Forms.GroupBox
        Me.lblErrMainboardCutOffFault = New System.Windows.Forms.Label
        Me.picErrMainboardCutOffFault = New System.Windows.Forms.PictureBox
        Me.lblErrMainboardCommonError = New System.Windows.Forms.Label
        Me.picErrMainboardCommonError = New System.Windows.Forms.PictureBox
        Me.lblErrMainboardComFault = New System.Windows.Forms.Label
        Me.picErrMainboardComFault = New System.Windows.Forms.PictureBox
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox
        Me.btnMessagesReset = New System.Windows.Forms.Button
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox
        Me.lblErrSavLegend = New System.Windows.Forms.Label
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox
        Me.lblErrActLegend = New System.Windows.Forms.Label
        Me.picErrActLegend = New System.Windows.Forms.PictureBox
        Me.fraMessagesDetector01 = New System.Windows.Forms.GroupBox
        Me.lblErrDetectorComFault01 = New System.Windows.Forms.Label
        Me.picErrDetectorComFault01 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowTooSmall01 = New System.Windows.Forms.Label
        Me.picErrAirflowTooSmall01 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowTooLarge01 = New System.Windows.Forms.Label
        Me.picErrAirflowTooLarge01 = New System.Windows.Forms.PictureBox
        Me.lblErrDetectorDusty01 = New System.Windows.Forms.Label
        Me.lblErrAirPressure01 = New System.Windows.Forms.Label
        Me.picErrDetectorDusty01 = New System.Windows.Forms.PictureBox
        Me.lblErrProgramFault01 = New System.Windows.Forms.Label
        Me.picErrAirPressure01 = New System.Windows.Forms.PictureBox
        Me.picErrProgramFault01 = New System.Windows.Forms.PictureBox
        Me.lblErrDetectorFault01 = New System.Windows.Forms.Label
        Me.picErrDetectorFault01 = New System.Windows.Forms.PictureBox
        Me.lblErrAirflowLimit01 = New System.Windows.Forms.Label
        Me.picErrAirflowLimit01 = New System.Windows.Forms.PictureBox
        Me.tmrResetAllMessages = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.fraRelaysTempTP4 = New System.Windows.Forms.GroupBox
        Me.lblRelayAlarmPreTempTP4 = New System.Windows.Forms.Label
        Me.lblRelayAlarmMainTempTP4 = New System.Windows.Forms.Label
        Me.lblRelayFaultTempTP4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.fraResetAlarmTemp = New System.Windows.Forms.GroupBox
        Me.btnResetAlarmTemp = New System.Windows.Forms.Button
        Me.fraTemperatureTemp = New System.Windows.Forms.GroupBox
        Me.lblTemperatureTemp = New System.Windows.Forms.Label
        Me.fraRelaysTemp = New System.Windows.Forms.GroupBox
        Me.lblRelayAlarmMainTemp = New System.Windows.Forms.Label
        Me.lblRelayFaultTemp = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.picLED_RX = New System.Windows.Forms.PictureBox
        Me.picHelpMnu = New System.Windows.Forms.PictureBox
        Me.mnuMenu.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraResetAlarm01.SuspendLayout()
        Me.fraTemperature01.SuspendLayout()
        Me.fraRelays01.SuspendLayout()
        Me.fraSmokelevel01.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        Me.fraAlarmInfoLevel01.SuspendLayout()
        CType(Me.picAlarmInfoLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmInfoLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmInfoLevelLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmPreLevel01.SuspendLayout()
        CType(Me.picAlarmPreLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmPreLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmPreLevelLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmLevel01.SuspendLayout()
        CType(Me.picAlarmLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraStatus01.SuspendLayout()
        CType(Me.picLEDSwitchOff01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSwitchOff01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAirFlow01.SuspendLayout()
        Me.fraGauge01.SuspendLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDetectorState01.SuspendLayout()
        Me.fraGraph02.SuspendLayout()
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.fraSoftwareMainbord01.SuspendLayout()
        Me.fraDetector01.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_9_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_8_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_7_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_6_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_5_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_4_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_0_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_3_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_2_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_1_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.fraStatus02.SuspendLayout()
        CType(Me.picLEDSwitchOff02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSwitchOff02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRelays02.SuspendLayout()
        Me.fraResetAlarm02.SuspendLayout()
        Me.fraTemperature02.SuspendLayout()
        Me.fraAirFlow02.SuspendLayout()
        Me.fraGauge02.SuspendLayout()
        CType(Me.picGauge02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSmokelevel02.SuspendLayout()
        Me.fraGraph03.SuspendLayout()
        Me.fraAlarmInfoLevel02.SuspendLayout()
        CType(Me.picAlarmInfoLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmInfoLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmInfoLevelLine02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmPreLevel02.SuspendLayout()
        CType(Me.picAlarmPreLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmPreLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmPreLevelLine02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmLevel02.SuspendLayout()
        CType(Me.picAlarmLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmLevel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDetectorState02.SuspendLayout()
        Me.fraGraph04.SuspendLayout()
        CType(Me.picGraph04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.fraSoftwareMainbord02.SuspendLayout()
        Me.fraDetector02.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_9_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_8_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_7_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_6_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_5_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_4_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_0_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_3_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_2_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_1_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.fraMessagesDetector02.SuspendLayout()
        CType(Me.picErrDetectorComFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooLarge02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorDusty02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesMainboard.SuspendLayout()
        CType(Me.picErrMainboardCutOffFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardCommonError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardComFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesReset.SuspendLayout()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesDetector01.SuspendLayout()
        CType(Me.picErrDetectorComFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooLarge01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorDusty01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.fraRelaysTempTP4.SuspendLayout()
        Me.fraResetAlarmTemp.SuspendLayout()
        Me.fraTemperatureTemp.SuspendLayout()
        Me.fraRelaysTemp.SuspendLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuAddOnToolStripMenuItem, Me.MnuLoggerToolStripMenuItem})
        Me.mnuMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(707, 24)
        Me.mnuMenu.TabIndex = 2
        Me.mnuMenu.Text = "MenuStrip1"
        '
        'MnuFileToolStripMenuItem
        '
        Me.MnuFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoadToolStripMenuItem, Me.MnuSaveToolStripMenuItem, Me.ToolStripSeparator1, Me.MnuCloseToolStripMenuItem})
        Me.MnuFileToolStripMenuItem.Name = "MnuFileToolStripMenuItem"
        Me.MnuFileToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.MnuFileToolStripMenuItem.Text = "mnuFile"
        '
        'MnuLoadToolStripMenuItem
        '
        Me.MnuLoadToolStripMenuItem.Image = My.Resources.Resources.openHS
        Me.MnuLoadToolStripMenuItem.Name = "MnuLoadToolStripMenuItem"
        Me.MnuLoadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuLoadToolStripMenuItem.ShowShortcutKeys = False
        Me.MnuLoadToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MnuLoadToolStripMenuItem.Text = "mnuLoad"
        '
        'MnuSaveToolStripMenuItem
        '
        Me.MnuSaveToolStripMenuItem.Image = My.Resources.Resources.saveHS
        Me.MnuSaveToolStripMenuItem.Name = "MnuSaveToolStripMenuItem"
        Me.MnuSaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MnuSaveToolStripMenuItem.ShowShortcutKeys = False
        Me.MnuSaveToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MnuSaveToolStripMenuItem.Text = "mnuSave"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(125, 6)
        '
        'MnuCloseToolStripMenuItem
        '
        Me.MnuCloseToolStripMenuItem.Image = My.Resources.Resources.Close
        Me.MnuCloseToolStripMenuItem.Name = "MnuCloseToolStripMenuItem"
        Me.MnuCloseToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MnuCloseToolStripMenuItem.Text = "mnuClose"
        '
        'MnuReportToolStripMenuItem
        '
        Me.MnuReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCreateToolStripMenuItem})
        Me.MnuReportToolStripMenuItem.Name = "MnuReportToolStripMenuItem"
        Me.MnuReportToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.MnuReportToolStripMenuItem.Text = "mnuReport"
        '
        'MnuCreateToolStripMenuItem
        '
        Me.MnuCreateToolStripMenuItem.Image = My.Resources.Resources.NewReportHS
        Me.MnuCreateToolStripMenuItem.Name = "MnuCreateToolStripMenuItem"
        Me.MnuCreateToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.MnuCreateToolStripMenuItem.Text = "mnuCreate"
        '
        'MnuSettingsToolStripMenuItem
        '
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem, Me.MnuTemperatureToolStripMenuItem, Me.MnuUnitsToolStripMenuItem})
        Me.MnuSettingsToolStripMenuItem.Name = "MnuSettingsToolStripMenuItem"
        Me.MnuSettingsToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.MnuSettingsToolStripMenuItem.Text = "mnuSettings"
        '
        'MnuCOMPortToolStripMenuItem
        '
        Me.MnuCOMPortToolStripMenuItem.Image = My.Resources.Resources.Port
        Me.MnuCOMPortToolStripMenuItem.Name = "MnuCOMPortToolStripMenuItem"
        Me.MnuCOMPortToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuCOMPortToolStripMenuItem.Text = "mnuCOMPort"
        '
        'MnuLanguageToolStripMenuItem
        '
        Me.MnuLanguageToolStripMenuItem.Image = My.Resources.Resources.Globe
        Me.MnuLanguageToolStripMenuItem.Name = "MnuLanguageToolStripMenuItem"
        Me.MnuLanguageToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuLanguageToolStripMenuItem.Text = "mnuLanguage"
        '
        'MnuTemperatureToolStripMenuItem
        '
        Me.MnuTemperatureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCelsiusToolStripMenuItem, Me.MnuFahrenheitToolStripMenuItem})
        Me.MnuTemperatureToolStripMenuItem.Image = My.Resources.Resources.Temperature
        Me.MnuTemperatureToolStripMenuItem.Name = "MnuTemperatureToolStripMenuItem"
        Me.MnuTemperatureToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuTemperatureToolStripMenuItem.Text = "mnuTemperature"
        '
        'MnuCelsiusToolStripMenuItem
        '
        Me.MnuCelsiusToolStripMenuItem.Name = "MnuCelsiusToolStripMenuItem"
        Me.MnuCelsiusToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MnuCelsiusToolStripMenuItem.Text = "mnuCelsius"
        '
        'MnuFahrenheitToolStripMenuItem
        '
        Me.MnuFahrenheitToolStripMenuItem.Name = "MnuFahrenheitToolStripMenuItem"
        Me.MnuFahrenheitToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.MnuFahrenheitToolStripMenuItem.Text = "mnuFahrenheit"
        '
        'MnuUnitsToolStripMenuItem
        '
        Me.MnuUnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMetricToolStripMenuItem, Me.MnuImperialToolStripMenuItem})
        Me.MnuUnitsToolStripMenuItem.Image = My.Resources.Resources.RulerHS
        Me.MnuUnitsToolStripMenuItem.Name = "MnuUnitsToolStripMenuItem"
        Me.MnuUnitsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuUnitsToolStripMenuItem.Text = "mnuUnits"
        '
        'MnuMetricToolStripMenuItem
        '
        Me.MnuMetricToolStripMenuItem.Name = "MnuMetricToolStripMenuItem"
        Me.MnuMetricToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MnuMetricToolStripMenuItem.Text = "mnuMetric"
        '
        'MnuImperialToolStripMenuItem
        '
        Me.MnuImperialToolStripMenuItem.Name = "MnuImperialToolStripMenuItem"
        Me.MnuImperialToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MnuImperialToolStripMenuItem.Text = "mnuImperial"
        '
        'MnuHelpToolStripMenuItem
        '
        Me.MnuHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfoToolStripMenuItem, Me.MnuHelpToolStripMenuItem1})
        Me.MnuHelpToolStripMenuItem.Name = "MnuHelpToolStripMenuItem"
        Me.MnuHelpToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.MnuHelpToolStripMenuItem.Text = "mnuHelp"
        '
        'MnuInfoToolStripMenuItem
        '
        Me.MnuInfoToolStripMenuItem.Image = My.Resources.Resources.Info
        Me.MnuInfoToolStripMenuItem.Name = "MnuInfoToolStripMenuItem"
        Me.MnuInfoToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.MnuInfoToolStripMenuItem.Text = "mnuInfo"
        '
        'MnuHelpToolStripMenuItem1
        '
        Me.MnuHelpToolStripMenuItem1.Image = My.Resources.Resources.Help
        Me.MnuHelpToolStripMenuItem1.Name = "MnuHelpToolStripMenuItem1"
        Me.MnuHelpToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.MnuHelpToolStripMenuItem1.Text = "mnuHelp"
        '
        'MnuAddOnToolStripMenuItem
        '
        Me.MnuAddOnToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMessagesToolStripMenuItem, Me.MnuDevDataToolStripMenuItem})
        Me.MnuAddOnToolStripMenuItem.Name = "MnuAddOnToolStripMenuItem"
        Me.MnuAddOnToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.MnuAddOnToolStripMenuItem.Text = "MnuAddOn"
        '
        'MnuMessagesToolStripMenuItem
        '
        Me.MnuMessagesToolStripMenuItem.Name = "MnuMessagesToolStripMenuItem"
        Me.MnuMessagesToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MnuMessagesToolStripMenuItem.Text = "MnuMessages"
        '
        'MnuDevDataToolStripMenuItem
        '
        Me.MnuDevDataToolStripMenuItem.Name = "MnuDevDataToolStripMenuItem"
        Me.MnuDevDataToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MnuDevDataToolStripMenuItem.Text = "MnuDevData"
        '
        'MnuLoggerToolStripMenuItem
        '
        Me.MnuLoggerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoggerShowToolStripMenuItem})
        Me.MnuLoggerToolStripMenuItem.Name = "MnuLoggerToolStripMenuItem"
        Me.MnuLoggerToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.MnuLoggerToolStripMenuItem.Text = "Logger"
        '
        'MnuLoggerShowToolStripMenuItem
        '
        Me.MnuLoggerShowToolStripMenuItem.Image = My.Resources.Resources.RecordHS
        Me.MnuLoggerShowToolStripMenuItem.Name = "MnuLoggerShowToolStripMenuItem"
        Me.MnuLoggerShowToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.MnuLoggerShowToolStripMenuItem.Text = "Anzeigen"
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'tmrBlink
        '
        Me.tmrBlink.Enabled = True
        Me.tmrBlink.Interval = 500
        '
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(44, 444)
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.lblLED_RX1.Size = New System.Drawing.Size(49, 13)
        Me.lblLED_RX1.TabIndex = 83
        Me.lblLED_RX1.Text = "Empfang"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 405)
        Me.TabControl1.TabIndex = 84
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraResetAlarm01)
        Me.TabPage1.Controls.Add(Me.fraTemperature01)
        Me.TabPage1.Controls.Add(Me.fraRelays01)
        Me.TabPage1.Controls.Add(Me.fraSmokelevel01)
        Me.TabPage1.Controls.Add(Me.fraStatus01)
        Me.TabPage1.Controls.Add(Me.fraAirFlow01)
        Me.TabPage1.Controls.Add(Me.fraDetectorState01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(686, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraResetAlarm01
        '
        Me.fraResetAlarm01.Controls.Add(Me.btnResetAlarm01)
        Me.fraResetAlarm01.Location = New System.Drawing.Point(199, 261)
        Me.fraResetAlarm01.Name = "fraResetAlarm01"
        Me.fraResetAlarm01.Size = New System.Drawing.Size(183, 54)
        Me.fraResetAlarm01.TabIndex = 129
        Me.fraResetAlarm01.TabStop = False
        Me.fraResetAlarm01.Text = "Alarm und Störung"
        '
        'btnResetAlarm01
        '
        Me.btnResetAlarm01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm01.Location = New System.Drawing.Point(43, 18)
        Me.btnResetAlarm01.Name = "btnResetAlarm01"
        Me.btnResetAlarm01.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm01.TabIndex = 31
        Me.btnResetAlarm01.Text = "Rückstellen"
        Me.btnResetAlarm01.UseVisualStyleBackColor = True
        '
        'fraTemperature01
        '
        Me.fraTemperature01.Controls.Add(Me.lblTemperature01)
        Me.fraTemperature01.Location = New System.Drawing.Point(199, 319)
        Me.fraTemperature01.Name = "fraTemperature01"
        Me.fraTemperature01.Size = New System.Drawing.Size(183, 53)
        Me.fraTemperature01.TabIndex = 128
        Me.fraTemperature01.TabStop = False
        Me.fraTemperature01.Text = "Luftstrom-Temperatur"
        '
        'lblTemperature01
        '
        Me.lblTemperature01.BackColor = System.Drawing.Color.White
        Me.lblTemperature01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature01.Location = New System.Drawing.Point(49, 20)
        Me.lblTemperature01.Name = "lblTemperature01"
        Me.lblTemperature01.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature01.TabIndex = 13
        Me.lblTemperature01.Text = "0,0 °C"
        Me.lblTemperature01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraRelays01
        '
        Me.fraRelays01.Controls.Add(Me.lblRelayAlarmPre01)
        Me.fraRelays01.Controls.Add(Me.lblRelayAlarmInfo01)
        Me.fraRelays01.Controls.Add(Me.lblRelayAlarmMain01)
        Me.fraRelays01.Controls.Add(Me.lblRelayFault01)
        Me.fraRelays01.Location = New System.Drawing.Point(199, 132)
        Me.fraRelays01.Name = "fraRelays01"
        Me.fraRelays01.Size = New System.Drawing.Size(183, 125)
        Me.fraRelays01.TabIndex = 127
        Me.fraRelays01.TabStop = False
        Me.fraRelays01.Text = "Relaiszustände"
        '
        'lblRelayAlarmPre01
        '
        Me.lblRelayAlarmPre01.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmPre01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmPre01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmPre01.Location = New System.Drawing.Point(49, 45)
        Me.lblRelayAlarmPre01.Name = "lblRelayAlarmPre01"
        Me.lblRelayAlarmPre01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmPre01.TabIndex = 24
        Me.lblRelayAlarmPre01.Text = "Voralarm"
        Me.lblRelayAlarmPre01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayAlarmInfo01
        '
        Me.lblRelayAlarmInfo01.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmInfo01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmInfo01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmInfo01.Location = New System.Drawing.Point(49, 70)
        Me.lblRelayAlarmInfo01.Name = "lblRelayAlarmInfo01"
        Me.lblRelayAlarmInfo01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmInfo01.TabIndex = 23
        Me.lblRelayAlarmInfo01.Text = "Infoalarm"
        Me.lblRelayAlarmInfo01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayAlarmMain01
        '
        Me.lblRelayAlarmMain01.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMain01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMain01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMain01.Location = New System.Drawing.Point(49, 20)
        Me.lblRelayAlarmMain01.Name = "lblRelayAlarmMain01"
        Me.lblRelayAlarmMain01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMain01.TabIndex = 19
        Me.lblRelayAlarmMain01.Text = "Hauptalarm"
        Me.lblRelayAlarmMain01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayFault01
        '
        Me.lblRelayFault01.BackColor = System.Drawing.Color.White
        Me.lblRelayFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFault01.Location = New System.Drawing.Point(49, 95)
        Me.lblRelayFault01.Name = "lblRelayFault01"
        Me.lblRelayFault01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFault01.TabIndex = 22
        Me.lblRelayFault01.Text = "Störung"
        Me.lblRelayFault01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraSmokelevel01
        '
        Me.fraSmokelevel01.Controls.Add(Me.lblSmokelevel01)
        Me.fraSmokelevel01.Controls.Add(Me.fraGraph01)
        Me.fraSmokelevel01.Location = New System.Drawing.Point(8, 8)
        Me.fraSmokelevel01.Name = "fraSmokelevel01"
        Me.fraSmokelevel01.Size = New System.Drawing.Size(185, 364)
        Me.fraSmokelevel01.TabIndex = 44
        Me.fraSmokelevel01.TabStop = False
        Me.fraSmokelevel01.Text = "Rauchpegel"
        '
        'lblSmokelevel01
        '
        Me.lblSmokelevel01.BackColor = System.Drawing.Color.White
        Me.lblSmokelevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSmokelevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSmokelevel01.Location = New System.Drawing.Point(50, 331)
        Me.lblSmokelevel01.Name = "lblSmokelevel01"
        Me.lblSmokelevel01.Size = New System.Drawing.Size(87, 18)
        Me.lblSmokelevel01.TabIndex = 13
        Me.lblSmokelevel01.Text = "0"
        Me.lblSmokelevel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.fraAlarmInfoLevel01)
        Me.fraGraph01.Controls.Add(Me.fraAlarmPreLevel01)
        Me.fraGraph01.Controls.Add(Me.fraAlarmLevel01)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_4)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_10)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_9)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_8)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_7)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_6)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_5)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_3)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_2)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_1)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_0)
        Me.fraGraph01.Controls.Add(Me.picGraph01)
        Me.fraGraph01.Location = New System.Drawing.Point(4, 19)
        Me.fraGraph01.Name = "fraGraph01"
        Me.fraGraph01.Size = New System.Drawing.Size(179, 304)
        Me.fraGraph01.TabIndex = 0
        '
        'fraAlarmInfoLevel01
        '
        Me.fraAlarmInfoLevel01.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmInfoLevel01.Controls.Add(Me.lblAlarmInfoLevel01)
        Me.fraAlarmInfoLevel01.Controls.Add(Me.picAlarmInfoLevel01)
        Me.fraAlarmInfoLevel01.Controls.Add(Me.picLEDAlarmInfoLevel01)
        Me.fraAlarmInfoLevel01.Controls.Add(Me.picAlarmInfoLevelLine01)
        Me.fraAlarmInfoLevel01.Location = New System.Drawing.Point(95, 134)
        Me.fraAlarmInfoLevel01.Name = "fraAlarmInfoLevel01"
        Me.fraAlarmInfoLevel01.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmInfoLevel01.TabIndex = 18
        '
        'lblAlarmInfoLevel01
        '
        Me.lblAlarmInfoLevel01.AutoSize = True
        Me.lblAlarmInfoLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmInfoLevel01.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmInfoLevel01.Name = "lblAlarmInfoLevel01"
        Me.lblAlarmInfoLevel01.Size = New System.Drawing.Size(50, 13)
        Me.lblAlarmInfoLevel01.TabIndex = 24
        Me.lblAlarmInfoLevel01.Text = "Infoalarm"
        '
        'picAlarmInfoLevel01
        '
        Me.picAlarmInfoLevel01.Image = My.Resources.Resources.Symbol_IA
        Me.picAlarmInfoLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevel01.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmInfoLevel01.Name = "picAlarmInfoLevel01"
        Me.picAlarmInfoLevel01.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmInfoLevel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmInfoLevel01.TabIndex = 4
        Me.picAlarmInfoLevel01.TabStop = False
        '
        'picLEDAlarmInfoLevel01
        '
        Me.picLEDAlarmInfoLevel01.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmInfoLevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmInfoLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmInfoLevel01.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmInfoLevel01.Name = "picLEDAlarmInfoLevel01"
        Me.picLEDAlarmInfoLevel01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmInfoLevel01.TabIndex = 25
        Me.picLEDAlarmInfoLevel01.TabStop = False
        '
        'picAlarmInfoLevelLine01
        '
        Me.picAlarmInfoLevelLine01.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmInfoLevelLine01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevelLine01.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmInfoLevelLine01.Name = "picAlarmInfoLevelLine01"
        Me.picAlarmInfoLevelLine01.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmInfoLevelLine01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmInfoLevelLine01.TabIndex = 26
        Me.picAlarmInfoLevelLine01.TabStop = False
        '
        'fraAlarmPreLevel01
        '
        Me.fraAlarmPreLevel01.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmPreLevel01.Controls.Add(Me.lblAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.picAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.picLEDAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.picAlarmPreLevelLine01)
        Me.fraAlarmPreLevel01.Location = New System.Drawing.Point(95, 77)
        Me.fraAlarmPreLevel01.Name = "fraAlarmPreLevel01"
        Me.fraAlarmPreLevel01.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmPreLevel01.TabIndex = 17
        '
        'lblAlarmPreLevel01
        '
        Me.lblAlarmPreLevel01.AutoSize = True
        Me.lblAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevel01.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmPreLevel01.Name = "lblAlarmPreLevel01"
        Me.lblAlarmPreLevel01.Size = New System.Drawing.Size(48, 13)
        Me.lblAlarmPreLevel01.TabIndex = 24
        Me.lblAlarmPreLevel01.Text = "Voralarm"
        '
        'picAlarmPreLevel01
        '
        Me.picAlarmPreLevel01.Image = My.Resources.Resources.Symbol_VA
        Me.picAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevel01.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmPreLevel01.Name = "picAlarmPreLevel01"
        Me.picAlarmPreLevel01.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmPreLevel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmPreLevel01.TabIndex = 4
        Me.picAlarmPreLevel01.TabStop = False
        '
        'picLEDAlarmPreLevel01
        '
        Me.picLEDAlarmPreLevel01.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmPreLevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmPreLevel01.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmPreLevel01.Name = "picLEDAlarmPreLevel01"
        Me.picLEDAlarmPreLevel01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmPreLevel01.TabIndex = 25
        Me.picLEDAlarmPreLevel01.TabStop = False
        '
        'picAlarmPreLevelLine01
        '
        Me.picAlarmPreLevelLine01.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmPreLevelLine01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevelLine01.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmPreLevelLine01.Name = "picAlarmPreLevelLine01"
        Me.picAlarmPreLevelLine01.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmPreLevelLine01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmPreLevelLine01.TabIndex = 26
        Me.picAlarmPreLevelLine01.TabStop = False
        '
        'fraAlarmLevel01
        '
        Me.fraAlarmLevel01.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel01.Controls.Add(Me.lblAlarmLevel01)
        Me.fraAlarmLevel01.Controls.Add(Me.picAlarmLevel01)
        Me.fraAlarmLevel01.Controls.Add(Me.picLEDAlarmLevel01)
        Me.fraAlarmLevel01.Controls.Add(Me.picAlarmLevelLine01)
        Me.fraAlarmLevel01.Location = New System.Drawing.Point(95, 0)
        Me.fraAlarmLevel01.Name = "fraAlarmLevel01"
        Me.fraAlarmLevel01.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmLevel01.TabIndex = 16
        '
        'lblAlarmLevel01
        '
        Me.lblAlarmLevel01.AutoSize = True
        Me.lblAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmLevel01.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmLevel01.Name = "lblAlarmLevel01"
        Me.lblAlarmLevel01.Size = New System.Drawing.Size(61, 13)
        Me.lblAlarmLevel01.TabIndex = 24
        Me.lblAlarmLevel01.Text = "Hauptalarm"
        '
        'picAlarmLevel01
        '
        Me.picAlarmLevel01.Image = My.Resources.Resources.Symbol_HA
        Me.picAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevel01.Location = New System.Drawing.Point(34, 1)
        Me.picAlarmLevel01.Name = "picAlarmLevel01"
        Me.picAlarmLevel01.Size = New System.Drawing.Size(45, 29)
        Me.picAlarmLevel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmLevel01.TabIndex = 4
        Me.picAlarmLevel01.TabStop = False
        '
        'picLEDAlarmLevel01
        '
        Me.picLEDAlarmLevel01.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmLevel01.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmLevel01.Name = "picLEDAlarmLevel01"
        Me.picLEDAlarmLevel01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmLevel01.TabIndex = 25
        Me.picLEDAlarmLevel01.TabStop = False
        '
        'picAlarmLevelLine01
        '
        Me.picAlarmLevelLine01.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmLevelLine01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevelLine01.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmLevelLine01.Name = "picAlarmLevelLine01"
        Me.picAlarmLevelLine01.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmLevelLine01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmLevelLine01.TabIndex = 26
        Me.picAlarmLevelLine01.TabStop = False
        '
        'lblGraph01_4
        '
        Me.lblGraph01_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_4.Location = New System.Drawing.Point(51, 180)
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
