Partial Class frmTMuS
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTMuS))
        Me.mnuMenu = New System.Windows.Forms.MenuStrip()
        Me.MnuFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCOMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTemperatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCelsiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFahrenheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMetricToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuImperialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAssistantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCheckEN54ISO7240ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDeviceSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuShowLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuErrorsMainboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuErrorsDetectorModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuErrorsAirflowModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fraCustomer = New System.Windows.Forms.Panel()
        Me.btnExpand = New System.Windows.Forms.Button()
        Me.picPatternDetectionOff = New System.Windows.Forms.PictureBox()
        Me.lblPatternDetectionOff = New System.Windows.Forms.Label()
        Me.lblProgressBarWait = New System.Windows.Forms.Label()
        Me.objProgressBarWait = New System.Windows.Forms.ProgressBar()
        Me.lblSerialDeviceD = New System.Windows.Forms.Label()
        Me.lblSerialDevice = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.fraDetectorState01 = New System.Windows.Forms.GroupBox()
        Me.fraGraph02 = New System.Windows.Forms.Panel()
        Me.lblGraph02_4 = New System.Windows.Forms.Label()
        Me.lblGraph02_10 = New System.Windows.Forms.Label()
        Me.lblGraph02_9 = New System.Windows.Forms.Label()
        Me.lblGraph02_8 = New System.Windows.Forms.Label()
        Me.lblGraph02_7 = New System.Windows.Forms.Label()
        Me.lblGraph02_6 = New System.Windows.Forms.Label()
        Me.lblGraph02_5 = New System.Windows.Forms.Label()
        Me.lblGraph02_3 = New System.Windows.Forms.Label()
        Me.lblGraph02_2 = New System.Windows.Forms.Label()
        Me.lblGraph02_1 = New System.Windows.Forms.Label()
        Me.lblGraph02_0 = New System.Windows.Forms.Label()
        Me.picGraph02 = New System.Windows.Forms.PictureBox()
        Me.lblDetectorState01 = New System.Windows.Forms.Label()
        Me.fraAirFlow01 = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow01 = New System.Windows.Forms.Label()
        Me.fraGauge01 = New System.Windows.Forms.Panel()
        Me.lblGauge01_2 = New System.Windows.Forms.Label()
        Me.lblGauge01_1 = New System.Windows.Forms.Label()
        Me.lblGauge01_0 = New System.Windows.Forms.Label()
        Me.picGauge01 = New System.Windows.Forms.PictureBox()
        Me.fraResetAlarm = New System.Windows.Forms.GroupBox()
        Me.btnResetAlarm = New System.Windows.Forms.Button()
        Me.fraAirFlow = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow_ms = New System.Windows.Forms.Label()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.fraRelays = New System.Windows.Forms.GroupBox()
        Me.lblRelayAlarmMain = New System.Windows.Forms.Label()
        Me.lblRelaySignal = New System.Windows.Forms.Label()
        Me.lblRelayFault = New System.Windows.Forms.Label()
        Me.fraAnalysis = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lblAnalysis = New System.Windows.Forms.Label()
        Me.fraStatus = New System.Windows.Forms.GroupBox()
        Me.lblPowerSupplyD = New System.Windows.Forms.Label()
        Me.lblPowerSupply = New System.Windows.Forms.Label()
        Me.lblLEDFault = New System.Windows.Forms.Label()
        Me.lblLEDIllusion = New System.Windows.Forms.Label()
        Me.lblLEDPower = New System.Windows.Forms.Label()
        Me.picIllusion = New System.Windows.Forms.PictureBox()
        Me.picFault = New System.Windows.Forms.PictureBox()
        Me.picPower = New System.Windows.Forms.PictureBox()
        Me.picLEDPower = New System.Windows.Forms.PictureBox()
        Me.picLEDFault = New System.Windows.Forms.PictureBox()
        Me.picLEDIllusion = New System.Windows.Forms.PictureBox()
        Me.fraSmokelevel = New System.Windows.Forms.GroupBox()
        Me.lblSmokelevel = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.picGraph01Disabled = New System.Windows.Forms.PictureBox()
        Me.picAnalysis = New System.Windows.Forms.PictureBox()
        Me.fraAlarmInfoLevel = New System.Windows.Forms.Panel()
        Me.lblAlarmInfoLevel = New System.Windows.Forms.Label()
        Me.picAlarmInfoLevel = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmInfoLevel = New System.Windows.Forms.PictureBox()
        Me.picAlarmInfoLevelLine = New System.Windows.Forms.PictureBox()
        Me.fraAlarmPreLevel = New System.Windows.Forms.Panel()
        Me.lblAlarmPreLevel = New System.Windows.Forms.Label()
        Me.picAlarmPreLevel = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmPreLevel = New System.Windows.Forms.PictureBox()
        Me.picAlarmPreLevelLine = New System.Windows.Forms.PictureBox()
        Me.fraAlarmLevel = New System.Windows.Forms.Panel()
        Me.lblAlarmLevel = New System.Windows.Forms.Label()
        Me.picAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picAlarmLevelLine = New System.Windows.Forms.PictureBox()
        Me.lblGraph01_4 = New System.Windows.Forms.Label()
        Me.lblGraph01_10 = New System.Windows.Forms.Label()
        Me.lblGraph01_9 = New System.Windows.Forms.Label()
        Me.lblGraph01_8 = New System.Windows.Forms.Label()
        Me.lblGraph01_7 = New System.Windows.Forms.Label()
        Me.lblGraph01_6 = New System.Windows.Forms.Label()
        Me.lblGraph01_5 = New System.Windows.Forms.Label()
        Me.lblGraph01_3 = New System.Windows.Forms.Label()
        Me.lblGraph01_2 = New System.Windows.Forms.Label()
        Me.lblGraph01_1 = New System.Windows.Forms.Label()
        Me.lblGraph01_0 = New System.Windows.Forms.Label()
        Me.picGraph01 = New System.Windows.Forms.PictureBox()
        Me.picAnalysisLevel = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.fraMessagesAirflowModule = New System.Windows.Forms.GroupBox()
        Me.picErrAirflow08 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow08 = New System.Windows.Forms.Label()
        Me.picErrAirflow09 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow09 = New System.Windows.Forms.Label()
        Me.lblErrAirflow02 = New System.Windows.Forms.Label()
        Me.picErrAirflow02 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow07 = New System.Windows.Forms.Label()
        Me.picErrAirflow01 = New System.Windows.Forms.PictureBox()
        Me.picErrAirflow07 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow01 = New System.Windows.Forms.Label()
        Me.picErrAirflow03 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow03 = New System.Windows.Forms.Label()
        Me.lblErrAirflow06 = New System.Windows.Forms.Label()
        Me.lblErrAirflow04 = New System.Windows.Forms.Label()
        Me.picErrAirflow06 = New System.Windows.Forms.PictureBox()
        Me.picErrAirflow04 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflow05 = New System.Windows.Forms.Label()
        Me.picErrAirflow05 = New System.Windows.Forms.PictureBox()
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox()
        Me.btnMessagesReset = New System.Windows.Forms.Button()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.fraMessagesDetector = New System.Windows.Forms.GroupBox()
        Me.lblErrDetector04 = New System.Windows.Forms.Label()
        Me.lblErrDetector05 = New System.Windows.Forms.Label()
        Me.picErrDetector04 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetector02 = New System.Windows.Forms.Label()
        Me.picErrDetector05 = New System.Windows.Forms.PictureBox()
        Me.picErrDetector02 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetector01 = New System.Windows.Forms.Label()
        Me.picErrDetector01 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetector03 = New System.Windows.Forms.Label()
        Me.picErrDetector03 = New System.Windows.Forms.PictureBox()
        Me.fraMessagesMainboard = New System.Windows.Forms.GroupBox()
        Me.lblErrMainboard09 = New System.Windows.Forms.Label()
        Me.picErrMainboard09 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard10 = New System.Windows.Forms.Label()
        Me.lblErrMainboard08 = New System.Windows.Forms.Label()
        Me.picErrMainboard10 = New System.Windows.Forms.PictureBox()
        Me.picErrMainboard08 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard06 = New System.Windows.Forms.Label()
        Me.picErrMainboard06 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard05 = New System.Windows.Forms.Label()
        Me.picErrMainboard05 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard04 = New System.Windows.Forms.Label()
        Me.picErrMainboard04 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard07 = New System.Windows.Forms.Label()
        Me.picErrMainboard07 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard03 = New System.Windows.Forms.Label()
        Me.picErrMainboard03 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard02 = New System.Windows.Forms.Label()
        Me.picErrMainboard02 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboard01 = New System.Windows.Forms.Label()
        Me.picErrMainboard01 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.fraPatternAvailable = New System.Windows.Forms.GroupBox()
        Me.lblParameterPatternHead = New System.Windows.Forms.Label()
        Me.lblParameterPattern = New System.Windows.Forms.Label()
        Me.lblPatternFireHead = New System.Windows.Forms.Label()
        Me.lblPatternIllusionHead = New System.Windows.Forms.Label()
        Me.lstPatternIllusion = New System.Windows.Forms.ListBox()
        Me.lstPatternFire = New System.Windows.Forms.ListBox()
        Me.fraSoftwareDevice = New System.Windows.Forms.GroupBox()
        Me.lblSoftwareRelaisModuleLeg04 = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModuleLeg03 = New System.Windows.Forms.Label()
        Me.lblSerialRelaisModule04 = New System.Windows.Forms.Label()
        Me.lblSerialRelaisModule03 = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModule04 = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModule03 = New System.Windows.Forms.Label()
        Me.lblParameterFan = New System.Windows.Forms.Label()
        Me.lblParameterFanHead = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModule02 = New System.Windows.Forms.Label()
        Me.lblParameterMainboard = New System.Windows.Forms.Label()
        Me.lblSerialRelaisModule02 = New System.Windows.Forms.Label()
        Me.lblSoftwareDetectorLeg = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModuleLeg02 = New System.Windows.Forms.Label()
        Me.lblSoftwareMainboard = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModule01 = New System.Windows.Forms.Label()
        Me.lblParameterHead = New System.Windows.Forms.Label()
        Me.lblSerialRelaisModule01 = New System.Windows.Forms.Label()
        Me.lblSerialDetector = New System.Windows.Forms.Label()
        Me.lblSoftwareRelaisModuleLeg01 = New System.Windows.Forms.Label()
        Me.lblSoftwareMainboardLeg = New System.Windows.Forms.Label()
        Me.lblSoftwareAirflowModule = New System.Windows.Forms.Label()
        Me.lblSerialMainboard = New System.Windows.Forms.Label()
        Me.lblParameterAirflowModule = New System.Windows.Forms.Label()
        Me.lblParameterDetector = New System.Windows.Forms.Label()
        Me.lblSerialAirflowModule = New System.Windows.Forms.Label()
        Me.lblSerialHead = New System.Windows.Forms.Label()
        Me.lblSoftwareAirflowModuleLeg = New System.Windows.Forms.Label()
        Me.lblSoftwareDetector = New System.Windows.Forms.Label()
        Me.lblSoftwareHead = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.fraSettingsAirflow = New System.Windows.Forms.GroupBox()
        Me.fraAirflowSettingsWithoutPressureSensor = New System.Windows.Forms.Panel()
        Me.numAirPressureUser = New System.Windows.Forms.NumericUpDown()
        Me.lblAirPressureU = New System.Windows.Forms.Label()
        Me.lblAirPressure = New System.Windows.Forms.Label()
        Me.lblAirPressureD = New System.Windows.Forms.Label()
        Me.numGeoHeightUser = New System.Windows.Forms.NumericUpDown()
        Me.lblGeoHeightU = New System.Windows.Forms.Label()
        Me.lblGeoHeight = New System.Windows.Forms.Label()
        Me.lblGeoHeightD = New System.Windows.Forms.Label()
        Me.lblFanLevel = New System.Windows.Forms.Label()
        Me.cboFanLevelUser = New System.Windows.Forms.ComboBox()
        Me.picAirflowInitActive = New System.Windows.Forms.PictureBox()
        Me.lblAirflowInitActive = New System.Windows.Forms.Label()
        Me.btnSettingsAirflowStandard = New System.Windows.Forms.Button()
        Me.btnSettingsAirflowCancel = New System.Windows.Forms.Button()
        Me.btnSettingsAirflowSave = New System.Windows.Forms.Button()
        Me.btnSettingsAirflowUser = New System.Windows.Forms.Button()
        Me.lblFanLevelD = New System.Windows.Forms.Label()
        Me.fraSettings = New System.Windows.Forms.GroupBox()
        Me.fraPatternDetectionPerm = New System.Windows.Forms.Panel()
        Me.lblPatternDetectionPermD = New System.Windows.Forms.Label()
        Me.chkPatternDetectionPerm = New System.Windows.Forms.CheckBox()
        Me.chkPatternDetectionPermUser = New System.Windows.Forms.CheckBox()
        Me.fraPatternDetection = New System.Windows.Forms.Panel()
        Me.lblPatternDetectionD = New System.Windows.Forms.Label()
        Me.chkPatternDetection = New System.Windows.Forms.CheckBox()
        Me.chkPatternDetectionUser = New System.Windows.Forms.CheckBox()
        Me.fraPatternRelayModule = New System.Windows.Forms.Panel()
        Me.lblPatternRelayModulD = New System.Windows.Forms.Label()
        Me.chkPatternRelayModul = New System.Windows.Forms.CheckBox()
        Me.chkPatternRelayModulUser = New System.Windows.Forms.CheckBox()
        Me.fraFaultLatch = New System.Windows.Forms.Panel()
        Me.lblFaultLatchD = New System.Windows.Forms.Label()
        Me.chkFaultLatch = New System.Windows.Forms.CheckBox()
        Me.chkFaultLatchUser = New System.Windows.Forms.CheckBox()
        Me.fraFaultDelay = New System.Windows.Forms.Panel()
        Me.lblFaultDelaySeconds = New System.Windows.Forms.Label()
        Me.lblFaultDelayD = New System.Windows.Forms.Label()
        Me.lblFaultDelayMinutes = New System.Windows.Forms.Label()
        Me.lblFaultDelayMinutesU = New System.Windows.Forms.Label()
        Me.numFaultDelayMinutesUser = New System.Windows.Forms.NumericUpDown()
        Me.lblFaultDelaySecondsU = New System.Windows.Forms.Label()
        Me.numFaultDelaySecondsUser = New System.Windows.Forms.NumericUpDown()
        Me.fraLogicSens = New System.Windows.Forms.Panel()
        Me.lblLogicSensD = New System.Windows.Forms.Label()
        Me.chkLogicSens = New System.Windows.Forms.CheckBox()
        Me.chkLogicSensUser = New System.Windows.Forms.CheckBox()
        Me.fraAirflowThreshold = New System.Windows.Forms.Panel()
        Me.numAirflowThresholdUser = New System.Windows.Forms.NumericUpDown()
        Me.lblAirflowThresholdD = New System.Windows.Forms.Label()
        Me.lblAirflowThreshold = New System.Windows.Forms.Label()
        Me.lblAirflowThresholdU = New System.Windows.Forms.Label()
        Me.fraDynamicAirflow = New System.Windows.Forms.Panel()
        Me.lblDynamicAirflowD = New System.Windows.Forms.Label()
        Me.chkDynamicAirflow = New System.Windows.Forms.CheckBox()
        Me.chkDynamicAirflowUser = New System.Windows.Forms.CheckBox()
        Me.fraAnalysisLevel = New System.Windows.Forms.Panel()
        Me.numAnalysisLevelUser = New System.Windows.Forms.NumericUpDown()
        Me.lblAnalysisLevelD = New System.Windows.Forms.Label()
        Me.lblAnalysisLevel = New System.Windows.Forms.Label()
        Me.lblAnalysisLevelU = New System.Windows.Forms.Label()
        Me.btnSettingsStandard = New System.Windows.Forms.Button()
        Me.btnSettingsCancel = New System.Windows.Forms.Button()
        Me.btnSettingsSave = New System.Windows.Forms.Button()
        Me.btnSettingsUser = New System.Windows.Forms.Button()
        Me.numAlarmDelayUser = New System.Windows.Forms.NumericUpDown()
        Me.lblAlarmDelayU = New System.Windows.Forms.Label()
        Me.lblAlarmDelay = New System.Windows.Forms.Label()
        Me.lblAlarmDelayD = New System.Windows.Forms.Label()
        Me.cboSensitivityUser = New System.Windows.Forms.ComboBox()
        Me.lblSensitivityU = New System.Windows.Forms.Label()
        Me.lblSensitivity = New System.Windows.Forms.Label()
        Me.lblSensitivityD = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.fraRelaysModule1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnSettingsRelays1Standard = New System.Windows.Forms.Button()
        Me.btnSettingsRelays1Cancel = New System.Windows.Forms.Button()
        Me.btnSettingsRelays1Save = New System.Windows.Forms.Button()
        Me.btnSettingsRelays1User = New System.Windows.Forms.Button()
        Me.cboRelay1_Event04 = New System.Windows.Forms.ComboBox()
        Me.cboRelay1_Event03 = New System.Windows.Forms.ComboBox()
        Me.cboRelay1_Event02 = New System.Windows.Forms.ComboBox()
        Me.cboRelay1_Event01 = New System.Windows.Forms.ComboBox()
        Me.chkRelay1_4Normally = New System.Windows.Forms.CheckBox()
        Me.chkRelay1_3Normally = New System.Windows.Forms.CheckBox()
        Me.chkRelay1_2Normally = New System.Windows.Forms.CheckBox()
        Me.chkRelay1_1Normally = New System.Windows.Forms.CheckBox()
        Me.picRelay1_4Active = New System.Windows.Forms.PictureBox()
        Me.picRelay1_3Active = New System.Windows.Forms.PictureBox()
        Me.picRelay1_2Active = New System.Windows.Forms.PictureBox()
        Me.picRelay1_1Active = New System.Windows.Forms.PictureBox()
        Me.lblRelay1_Legend = New System.Windows.Forms.Label()
        Me.lblRelay1_4 = New System.Windows.Forms.Label()
        Me.lblRelay1_3 = New System.Windows.Forms.Label()
        Me.lblRelay1_2 = New System.Windows.Forms.Label()
        Me.lblRelay1_1 = New System.Windows.Forms.Label()
        Me.lblRelay1_Active = New System.Windows.Forms.Label()
        Me.lblRelay1_Normally = New System.Windows.Forms.Label()
        Me.lblRelay1_Event04 = New System.Windows.Forms.Label()
        Me.lblRelay1_Event03 = New System.Windows.Forms.Label()
        Me.lblRelay1_Event02 = New System.Windows.Forms.Label()
        Me.lblRelay1_Event01 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.fraRelaysModule2 = New System.Windows.Forms.GroupBox()
        Me.lblRelay2_Event04 = New System.Windows.Forms.Label()
        Me.lblRelay2_Event03 = New System.Windows.Forms.Label()
        Me.lblRelay2_Event02 = New System.Windows.Forms.Label()
        Me.lblRelay2_Event01 = New System.Windows.Forms.Label()
        Me.lblRelay2_4 = New System.Windows.Forms.Label()
        Me.lblRelay2_3 = New System.Windows.Forms.Label()
        Me.lblRelay2_2 = New System.Windows.Forms.Label()
        Me.lblRelay2_1 = New System.Windows.Forms.Label()
        Me.lblRelay2_Legend = New System.Windows.Forms.Label()
        Me.lblRelay2_Active = New System.Windows.Forms.Label()
        Me.picRelay2_4Active = New System.Windows.Forms.PictureBox()
        Me.picRelay2_1Active = New System.Windows.Forms.PictureBox()
        Me.picRelay2_3Active = New System.Windows.Forms.PictureBox()
        Me.picRelay2_2Active = New System.Windows.Forms.PictureBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAutoSend = New System.Windows.Forms.Timer(Me.components)
        Me.tmrValidateDeviceSettings = New System.Windows.Forms.Timer(Me.components)
        Me.objTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tmrValidateAirflowSettings = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.mnuMenu.SuspendLayout()
        Me.fraCustomer.SuspendLayout()
        CType(Me.picPatternDetectionOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraDetectorState01.SuspendLayout()
        Me.fraGraph02.SuspendLayout()
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAirFlow01.SuspendLayout()
        Me.fraGauge01.SuspendLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraResetAlarm.SuspendLayout()
        Me.fraAirFlow.SuspendLayout()
        Me.fraRelays.SuspendLayout()
        Me.fraAnalysis.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraStatus.SuspendLayout()
        CType(Me.picIllusion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDIllusion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSmokelevel.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmInfoLevel.SuspendLayout()
        CType(Me.picAlarmInfoLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmInfoLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmInfoLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmPreLevel.SuspendLayout()
        CType(Me.picAlarmPreLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmPreLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmPreLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAlarmLevel.SuspendLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAnalysisLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.fraMessagesAirflowModule.SuspendLayout()
        CType(Me.picErrAirflow08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesReset.SuspendLayout()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesDetector.SuspendLayout()
        CType(Me.picErrDetector04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetector05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetector02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetector01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetector03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesMainboard.SuspendLayout()
        CType(Me.picErrMainboard09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboard01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.fraPatternAvailable.SuspendLayout()
        Me.fraSoftwareDevice.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.fraSettingsAirflow.SuspendLayout()
        Me.fraAirflowSettingsWithoutPressureSensor.SuspendLayout()
        CType(Me.numAirPressureUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGeoHeightUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAirflowInitActive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSettings.SuspendLayout()
        Me.fraPatternDetectionPerm.SuspendLayout()
        Me.fraPatternDetection.SuspendLayout()
        Me.fraPatternRelayModule.SuspendLayout()
        Me.fraFaultLatch.SuspendLayout()
        Me.fraFaultDelay.SuspendLayout()
        CType(Me.numFaultDelayMinutesUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFaultDelaySecondsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLogicSens.SuspendLayout()
        Me.fraAirflowThreshold.SuspendLayout()
        CType(Me.numAirflowThresholdUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDynamicAirflow.SuspendLayout()
        Me.fraAnalysisLevel.SuspendLayout()
        CType(Me.numAnalysisLevelUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAlarmDelayUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.fraRelaysModule1.SuspendLayout()
        CType(Me.picRelay1_4Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay1_3Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay1_2Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay1_1Active, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.fraRelaysModule2.SuspendLayout()
        CType(Me.picRelay2_4Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay2_1Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay2_3Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRelay2_2Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuAssistantToolStripMenuItem, Me.MnuServiceToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuLoggerToolStripMenuItem, Me.MnuErrorsToolStripMenuItem})
        resources.ApplyResources(Me.mnuMenu, "mnuMenu")
        Me.mnuMenu.Name = "mnuMenu"
        Me.HelpProvider1.SetShowHelp(Me.mnuMenu, CBool(resources.GetObject("mnuMenu.ShowHelp")))
        '
        'MnuFileToolStripMenuItem
        '
        Me.MnuFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoadToolStripMenuItem, Me.MnuSaveToolStripMenuItem, Me.ToolStripSeparator1, Me.MnuCloseToolStripMenuItem})
        Me.MnuFileToolStripMenuItem.Name = "MnuFileToolStripMenuItem"
        resources.ApplyResources(Me.MnuFileToolStripMenuItem, "MnuFileToolStripMenuItem")
        '
        'MnuLoadToolStripMenuItem
        '
        Me.MnuLoadToolStripMenuItem.Image = My.Resources.Resources.openHS
        Me.MnuLoadToolStripMenuItem.Name = "MnuLoadToolStripMenuItem"
        resources.ApplyResources(Me.MnuLoadToolStripMenuItem, "MnuLoadToolStripMenuItem")
        '
        'MnuSaveToolStripMenuItem
        '
        Me.MnuSaveToolStripMenuItem.Image = My.Resources.Resources.saveHS
        Me.MnuSaveToolStripMenuItem.Name = "MnuSaveToolStripMenuItem"
        resources.ApplyResources(Me.MnuSaveToolStripMenuItem, "MnuSaveToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'MnuCloseToolStripMenuItem
        '
        Me.MnuCloseToolStripMenuItem.Image = My.Resources.Resources.Close
        Me.MnuCloseToolStripMenuItem.Name = "MnuCloseToolStripMenuItem"
        resources.ApplyResources(Me.MnuCloseToolStripMenuItem, "MnuCloseToolStripMenuItem")
        '
        'MnuReportToolStripMenuItem
        '
        Me.MnuReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCreateToolStripMenuItem})
        Me.MnuReportToolStripMenuItem.Name = "MnuReportToolStripMenuItem"
        resources.ApplyResources(Me.MnuReportToolStripMenuItem, "MnuReportToolStripMenuItem")
        '
        'MnuCreateToolStripMenuItem
        '
        Me.MnuCreateToolStripMenuItem.Image = My.Resources.Resources.NewReportHS
        Me.MnuCreateToolStripMenuItem.Name = "MnuCreateToolStripMenuItem"
        resources.ApplyResources(Me.MnuCreateToolStripMenuItem, "MnuCreateToolStripMenuItem")
        '
        'MnuSettingsToolStripMenuItem
        '
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem, Me.MnuTemperatureToolStripMenuItem, Me.MnuUnitsToolStripMenuItem})
        Me.MnuSettingsToolStripMenuItem.Name = "MnuSettingsToolStripMenuItem"
        resources.ApplyResources(Me.MnuSettingsToolStripMenuItem, "MnuSettingsToolStripMenuItem")
        '
        'MnuCOMPortToolStripMenuItem
        '
        Me.MnuCOMPortToolStripMenuItem.Image = My.Resources.Resources.Port
        Me.MnuCOMPortToolStripMenuItem.Name = "MnuCOMPortToolStripMenuItem"
        resources.ApplyResources(Me.MnuCOMPortToolStripMenuItem, "MnuCOMPortToolStripMenuItem")
        '
        'MnuLanguageToolStripMenuItem
        '
        Me.MnuLanguageToolStripMenuItem.Image = My.Resources.Resources.Globe
        Me.MnuLanguageToolStripMenuItem.Name = "MnuLanguageToolStripMenuItem"
        resources.ApplyResources(Me.MnuLanguageToolStripMenuItem, "MnuLanguageToolStripMenuItem")
        '
        'MnuTemperatureToolStripMenuItem
        '
        Me.MnuTemperatureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCelsiusToolStripMenuItem, Me.MnuFahrenheitToolStripMenuItem})
        Me.MnuTemperatureToolStripMenuItem.Image = My.Resources.Resources.Temperature
        Me.MnuTemperatureToolStripMenuItem.Name = "MnuTemperatureToolStripMenuItem"
        resources.ApplyResources(Me.MnuTemperatureToolStripMenuItem, "MnuTemperatureToolStripMenuItem")
        '
        'MnuCelsiusToolStripMenuItem
        '
        Me.MnuCelsiusToolStripMenuItem.Name = "MnuCelsiusToolStripMenuItem"
        resources.ApplyResources(Me.MnuCelsiusToolStripMenuItem, "MnuCelsiusToolStripMenuItem")
        '
        'MnuFahrenheitToolStripMenuItem
        '
        Me.MnuFahrenheitToolStripMenuItem.Name = "MnuFahrenheitToolStripMenuItem"
        resources.ApplyResources(Me.MnuFahrenheitToolStripMenuItem, "MnuFahrenheitToolStripMenuItem")
        '
        'MnuUnitsToolStripMenuItem
        '
        Me.MnuUnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMetricToolStripMenuItem, Me.MnuImperialToolStripMenuItem})
        Me.MnuUnitsToolStripMenuItem.Image = My.Resources.Resources.RulerHS
        Me.MnuUnitsToolStripMenuItem.Name = "MnuUnitsToolStripMenuItem"
        resources.ApplyResources(Me.MnuUnitsToolStripMenuItem, "MnuUnitsToolStripMenuItem")
        '
        'MnuMetricToolStripMenuItem
        '
        Me.MnuMetricToolStripMenuItem.Name = "MnuMetricToolStripMenuItem"
        resources.ApplyResources(Me.MnuMetricToolStripMenuItem, "MnuMetricToolStripMenuItem")
        '
        'MnuImperialToolStripMenuItem
        '
        Me.MnuImperialToolStripMenuItem.Name = "MnuImperialToolStripMenuItem"
        resources.ApplyResources(Me.MnuImperialToolStripMenuItem, "MnuImperialToolStripMenuItem")
        '
        'MnuAssistantToolStripMenuItem
        '
        Me.MnuAssistantToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCheckEN54ISO7240ToolStripMenuItem})
        Me.MnuAssistantToolStripMenuItem.Name = "MnuAssistantToolStripMenuItem"
        resources.ApplyResources(Me.MnuAssistantToolStripMenuItem, "MnuAssistantToolStripMenuItem")
        '
        'MnuCheckEN54ISO7240ToolStripMenuItem
        '
        Me.MnuCheckEN54ISO7240ToolStripMenuItem.Image = My.Resources.Resources.ProofingTools_16x16
        Me.MnuCheckEN54ISO7240ToolStripMenuItem.Name = "MnuCheckEN54ISO7240ToolStripMenuItem"
        resources.ApplyResources(Me.MnuCheckEN54ISO7240ToolStripMenuItem, "MnuCheckEN54ISO7240ToolStripMenuItem")
        '
        'MnuServiceToolStripMenuItem
        '
        Me.MnuServiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDeviceSearchToolStripMenuItem})
        Me.MnuServiceToolStripMenuItem.Name = "MnuServiceToolStripMenuItem"
        resources.ApplyResources(Me.MnuServiceToolStripMenuItem, "MnuServiceToolStripMenuItem")
        '
        'MnuDeviceSearchToolStripMenuItem
        '
        Me.MnuDeviceSearchToolStripMenuItem.Image = My.Resources.Resources.search16x16
        Me.MnuDeviceSearchToolStripMenuItem.Name = "MnuDeviceSearchToolStripMenuItem"
        resources.ApplyResources(Me.MnuDeviceSearchToolStripMenuItem, "MnuDeviceSearchToolStripMenuItem")
        '
        'MnuHelpToolStripMenuItem
        '
        Me.MnuHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfoToolStripMenuItem})
        Me.MnuHelpToolStripMenuItem.Name = "MnuHelpToolStripMenuItem"
        resources.ApplyResources(Me.MnuHelpToolStripMenuItem, "MnuHelpToolStripMenuItem")
        '
        'MnuInfoToolStripMenuItem
        '
        Me.MnuInfoToolStripMenuItem.Image = My.Resources.Resources.Info
        Me.MnuInfoToolStripMenuItem.Name = "MnuInfoToolStripMenuItem"
        resources.ApplyResources(Me.MnuInfoToolStripMenuItem, "MnuInfoToolStripMenuItem")
        '
        'MnuLoggerToolStripMenuItem
        '
        Me.MnuLoggerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuShowLoggerToolStripMenuItem})
        Me.MnuLoggerToolStripMenuItem.Name = "MnuLoggerToolStripMenuItem"
        resources.ApplyResources(Me.MnuLoggerToolStripMenuItem, "MnuLoggerToolStripMenuItem")
        '
        'MnuShowLoggerToolStripMenuItem
        '
        Me.MnuShowLoggerToolStripMenuItem.Image = My.Resources.Resources.RecordHS
        Me.MnuShowLoggerToolStripMenuItem.Name = "MnuShowLoggerToolStripMenuItem"
        resources.ApplyResources(Me.MnuShowLoggerToolStripMenuItem, "MnuShowLoggerToolStripMenuItem")
        '
        'MnuErrorsToolStripMenuItem
        '
        Me.MnuErrorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuErrorsMainboardToolStripMenuItem, Me.MnuErrorsDetectorModuleToolStripMenuItem, Me.MnuErrorsAirflowModuleToolStripMenuItem})
        Me.MnuErrorsToolStripMenuItem.Name = "MnuErrorsToolStripMenuItem"
        resources.ApplyResources(Me.MnuErrorsToolStripMenuItem, "MnuErrorsToolStripMenuItem")
        '
        'MnuErrorsMainboardToolStripMenuItem
        '
        Me.MnuErrorsMainboardToolStripMenuItem.Name = "MnuErrorsMainboardToolStripMenuItem"
        resources.ApplyResources(Me.MnuErrorsMainboardToolStripMenuItem, "MnuErrorsMainboardToolStripMenuItem")
        '
        'MnuErrorsDetectorModuleToolStripMenuItem
        '
        Me.MnuErrorsDetectorModuleToolStripMenuItem.Name = "MnuErrorsDetectorModuleToolStripMenuItem"
        resources.ApplyResources(Me.MnuErrorsDetectorModuleToolStripMenuItem, "MnuErrorsDetectorModuleToolStripMenuItem")
        '
        'MnuErrorsAirflowModuleToolStripMenuItem
        '
        Me.MnuErrorsAirflowModuleToolStripMenuItem.Name = "MnuErrorsAirflowModuleToolStripMenuItem"
        resources.ApplyResources(Me.MnuErrorsAirflowModuleToolStripMenuItem, "MnuErrorsAirflowModuleToolStripMenuItem")
        '
        'fraCustomer
        '
        Me.fraCustomer.Controls.Add(Me.btnExpand)
        Me.fraCustomer.Controls.Add(Me.picPatternDetectionOff)
        Me.fraCustomer.Controls.Add(Me.lblPatternDetectionOff)
        Me.fraCustomer.Controls.Add(Me.lblProgressBarWait)
        Me.fraCustomer.Controls.Add(Me.objProgressBarWait)
        Me.fraCustomer.Controls.Add(Me.lblSerialDeviceD)
        Me.fraCustomer.Controls.Add(Me.lblSerialDevice)
        Me.fraCustomer.Controls.Add(Me.TabControl1)
        Me.fraCustomer.Controls.Add(Me.lblLED_RX1)
        Me.fraCustomer.Controls.Add(Me.picLED_RX)
        resources.ApplyResources(Me.fraCustomer, "fraCustomer")
        Me.fraCustomer.Name = "fraCustomer"
        Me.HelpProvider1.SetShowHelp(Me.fraCustomer, CBool(resources.GetObject("fraCustomer.ShowHelp")))
        '
        'btnExpand
        '
        resources.ApplyResources(Me.btnExpand, "btnExpand")
        Me.btnExpand.Name = "btnExpand"
        Me.HelpProvider1.SetShowHelp(Me.btnExpand, CBool(resources.GetObject("btnExpand.ShowHelp")))
        Me.btnExpand.UseVisualStyleBackColor = True
        '
        'picPatternDetectionOff
        '
        Me.picPatternDetectionOff.Image = My.Resources.Resources.Warning_16x16_72
        resources.ApplyResources(Me.picPatternDetectionOff, "picPatternDetectionOff")
        Me.picPatternDetectionOff.Name = "picPatternDetectionOff"
        Me.HelpProvider1.SetShowHelp(Me.picPatternDetectionOff, CBool(resources.GetObject("picPatternDetectionOff.ShowHelp")))
        Me.picPatternDetectionOff.TabStop = False
        '
        'lblPatternDetectionOff
        '
        resources.ApplyResources(Me.lblPatternDetectionOff, "lblPatternDetectionOff")
        Me.lblPatternDetectionOff.Name = "lblPatternDetectionOff"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternDetectionOff, CBool(resources.GetObject("lblPatternDetectionOff.ShowHelp")))
        '
        'lblProgressBarWait
        '
        resources.ApplyResources(Me.lblProgressBarWait, "lblProgressBarWait")
        Me.lblProgressBarWait.Name = "lblProgressBarWait"
        Me.HelpProvider1.SetShowHelp(Me.lblProgressBarWait, CBool(resources.GetObject("lblProgressBarWait.ShowHelp")))
        '
        'objProgressBarWait
        '
        resources.ApplyResources(Me.objProgressBarWait, "objProgressBarWait")
        Me.objProgressBarWait.MarqueeAnimationSpeed = 20
        Me.objProgressBarWait.Name = "objProgressBarWait"
        Me.HelpProvider1.SetShowHelp(Me.objProgressBarWait, CBool(resources.GetObject("objProgressBarWait.ShowHelp")))
        Me.objProgressBarWait.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'lblSerialDeviceD
        '
        resources.ApplyResources(Me.lblSerialDeviceD, "lblSerialDeviceD")
        Me.lblSerialDeviceD.Name = "lblSerialDeviceD"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialDeviceD, CBool(resources.GetObject("lblSerialDeviceD.ShowHelp")))
        '
        'lblSerialDevice
        '
        Me.lblSerialDevice.BackColor = System.Drawing.Color.White
        Me.lblSerialDevice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialDevice, "lblSerialDevice")
        Me.lblSerialDevice.Name = "lblSerialDevice"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialDevice, CBool(resources.GetObject("lblSerialDevice.ShowHelp")))
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, CBool(resources.GetObject("TabControl1.ShowHelp")))
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraDetectorState01)
        Me.TabPage1.Controls.Add(Me.fraAirFlow01)
        Me.TabPage1.Controls.Add(Me.fraResetAlarm)
        Me.TabPage1.Controls.Add(Me.fraAirFlow)
        Me.TabPage1.Controls.Add(Me.fraRelays)
        Me.TabPage1.Controls.Add(Me.fraAnalysis)
        Me.TabPage1.Controls.Add(Me.fraStatus)
        Me.TabPage1.Controls.Add(Me.fraSmokelevel)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.HelpProvider1.SetShowHelp(Me.TabPage1, CBool(resources.GetObject("TabPage1.ShowHelp")))
        Me.TabPage1.Tag = "1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraDetectorState01
        '
        Me.fraDetectorState01.Controls.Add(Me.fraGraph02)
        Me.fraDetectorState01.Controls.Add(Me.lblDetectorState01)
        resources.ApplyResources(Me.fraDetectorState01, "fraDetectorState01")
        Me.fraDetectorState01.Name = "fraDetectorState01"
        Me.HelpProvider1.SetShowHelp(Me.fraDetectorState01, CBool(resources.GetObject("fraDetectorState01.ShowHelp")))
        Me.fraDetectorState01.TabStop = False
        '
        'fraGraph02
        '
        Me.fraGraph02.Controls.Add(Me.lblGraph02_4)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_10)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_9)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_8)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_7)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_6)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_5)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_3)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_2)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_1)
        Me.fraGraph02.Controls.Add(Me.lblGraph02_0)
        Me.fraGraph02.Controls.Add(Me.picGraph02)
        resources.ApplyResources(Me.fraGraph02, "fraGraph02")
        Me.fraGraph02.Name = "fraGraph02"
        Me.HelpProvider1.SetShowHelp(Me.fraGraph02, CBool(resources.GetObject("fraGraph02.ShowHelp")))
        '
        'lblGraph02_4
        '
        resources.ApplyResources(Me.lblGraph02_4, "lblGraph02_4")
        Me.lblGraph02_4.Name = "lblGraph02_4"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_4, CBool(resources.GetObject("lblGraph02_4.ShowHelp")))
        '
        'lblGraph02_10
        '
        resources.ApplyResources(Me.lblGraph02_10, "lblGraph02_10")
        Me.lblGraph02_10.Name = "lblGraph02_10"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_10, CBool(resources.GetObject("lblGraph02_10.ShowHelp")))
        '
        'lblGraph02_9
        '
        resources.ApplyResources(Me.lblGraph02_9, "lblGraph02_9")
        Me.lblGraph02_9.Name = "lblGraph02_9"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_9, CBool(resources.GetObject("lblGraph02_9.ShowHelp")))
        '
        'lblGraph02_8
        '
        resources.ApplyResources(Me.lblGraph02_8, "lblGraph02_8")
        Me.lblGraph02_8.Name = "lblGraph02_8"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_8, CBool(resources.GetObject("lblGraph02_8.ShowHelp")))
        '
        'lblGraph02_7
        '
        resources.ApplyResources(Me.lblGraph02_7, "lblGraph02_7")
        Me.lblGraph02_7.Name = "lblGraph02_7"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_7, CBool(resources.GetObject("lblGraph02_7.ShowHelp")))
        '
        'lblGraph02_6
        '
        resources.ApplyResources(Me.lblGraph02_6, "lblGraph02_6")
        Me.lblGraph02_6.Name = "lblGraph02_6"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_6, CBool(resources.GetObject("lblGraph02_6.ShowHelp")))
        '
        'lblGraph02_5
        '
        resources.ApplyResources(Me.lblGraph02_5, "lblGraph02_5")
        Me.lblGraph02_5.Name = "lblGraph02_5"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_5, CBool(resources.GetObject("lblGraph02_5.ShowHelp")))
        '
        'lblGraph02_3
        '
        resources.ApplyResources(Me.lblGraph02_3, "lblGraph02_3")
        Me.lblGraph02_3.Name = "lblGraph02_3"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_3, CBool(resources.GetObject("lblGraph02_3.ShowHelp")))
        '
        'lblGraph02_2
        '
        resources.ApplyResources(Me.lblGraph02_2, "lblGraph02_2")
        Me.lblGraph02_2.Name = "lblGraph02_2"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_2, CBool(resources.GetObject("lblGraph02_2.ShowHelp")))
        '
        'lblGraph02_1
        '
        resources.ApplyResources(Me.lblGraph02_1, "lblGraph02_1")
        Me.lblGraph02_1.Name = "lblGraph02_1"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_1, CBool(resources.GetObject("lblGraph02_1.ShowHelp")))
        '
        'lblGraph02_0
        '
        resources.ApplyResources(Me.lblGraph02_0, "lblGraph02_0")
        Me.lblGraph02_0.Name = "lblGraph02_0"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph02_0, CBool(resources.GetObject("lblGraph02_0.ShowHelp")))
        '
        'picGraph02
        '
        Me.picGraph02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGraph02, "picGraph02")
        Me.picGraph02.Name = "picGraph02"
        Me.HelpProvider1.SetShowHelp(Me.picGraph02, CBool(resources.GetObject("picGraph02.ShowHelp")))
        Me.picGraph02.TabStop = False
        '
        'lblDetectorState01
        '
        Me.lblDetectorState01.BackColor = System.Drawing.Color.White
        Me.lblDetectorState01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblDetectorState01, "lblDetectorState01")
        Me.lblDetectorState01.Name = "lblDetectorState01"
        Me.HelpProvider1.SetShowHelp(Me.lblDetectorState01, CBool(resources.GetObject("lblDetectorState01.ShowHelp")))
        '
        'fraAirFlow01
        '
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        resources.ApplyResources(Me.fraAirFlow01, "fraAirFlow01")
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.HelpProvider1.SetShowHelp(Me.fraAirFlow01, CBool(resources.GetObject("fraAirFlow01.ShowHelp")))
        Me.fraAirFlow01.TabStop = False
        '
        'lblAirFlow01
        '
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAirFlow01, "lblAirFlow01")
        Me.lblAirFlow01.Name = "lblAirFlow01"
        Me.HelpProvider1.SetShowHelp(Me.lblAirFlow01, CBool(resources.GetObject("lblAirFlow01.ShowHelp")))
        '
        'fraGauge01
        '
        Me.fraGauge01.Controls.Add(Me.lblGauge01_2)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_1)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_0)
        Me.fraGauge01.Controls.Add(Me.picGauge01)
        resources.ApplyResources(Me.fraGauge01, "fraGauge01")
        Me.fraGauge01.Name = "fraGauge01"
        Me.HelpProvider1.SetShowHelp(Me.fraGauge01, CBool(resources.GetObject("fraGauge01.ShowHelp")))
        '
        'lblGauge01_2
        '
        resources.ApplyResources(Me.lblGauge01_2, "lblGauge01_2")
        Me.lblGauge01_2.Name = "lblGauge01_2"
        Me.HelpProvider1.SetShowHelp(Me.lblGauge01_2, CBool(resources.GetObject("lblGauge01_2.ShowHelp")))
        '
        'lblGauge01_1
        '
        resources.ApplyResources(Me.lblGauge01_1, "lblGauge01_1")
        Me.lblGauge01_1.Name = "lblGauge01_1"
        Me.HelpProvider1.SetShowHelp(Me.lblGauge01_1, CBool(resources.GetObject("lblGauge01_1.ShowHelp")))
        '
        'lblGauge01_0
        '
        resources.ApplyResources(Me.lblGauge01_0, "lblGauge01_0")
        Me.lblGauge01_0.Name = "lblGauge01_0"
        Me.HelpProvider1.SetShowHelp(Me.lblGauge01_0, CBool(resources.GetObject("lblGauge01_0.ShowHelp")))
        '
        'picGauge01
        '
        Me.picGauge01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGauge01, "picGauge01")
        Me.picGauge01.Name = "picGauge01"
        Me.HelpProvider1.SetShowHelp(Me.picGauge01, CBool(resources.GetObject("picGauge01.ShowHelp")))
        Me.picGauge01.TabStop = False
        '
        'fraResetAlarm
        '
        Me.fraResetAlarm.Controls.Add(Me.btnResetAlarm)
        resources.ApplyResources(Me.fraResetAlarm, "fraResetAlarm")
        Me.fraResetAlarm.Name = "fraResetAlarm"
        Me.HelpProvider1.SetShowHelp(Me.fraResetAlarm, CBool(resources.GetObject("fraResetAlarm.ShowHelp")))
        Me.fraResetAlarm.TabStop = False
        '
        'btnResetAlarm
        '
        resources.ApplyResources(Me.btnResetAlarm, "btnResetAlarm")
        Me.btnResetAlarm.Name = "btnResetAlarm"
        Me.HelpProvider1.SetShowHelp(Me.btnResetAlarm, CBool(resources.GetObject("btnResetAlarm.ShowHelp")))
        Me.btnResetAlarm.UseVisualStyleBackColor = True
        '
        'fraAirFlow
        '
        Me.fraAirFlow.Controls.Add(Me.lblAirFlow_ms)
        Me.fraAirFlow.Controls.Add(Me.lblTemperature)
        resources.ApplyResources(Me.fraAirFlow, "fraAirFlow")
        Me.fraAirFlow.Name = "fraAirFlow"
        Me.HelpProvider1.SetShowHelp(Me.fraAirFlow, CBool(resources.GetObject("fraAirFlow.ShowHelp")))
        Me.fraAirFlow.TabStop = False
        '
        'lblAirFlow_ms
        '
        Me.lblAirFlow_ms.BackColor = System.Drawing.Color.White
        Me.lblAirFlow_ms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAirFlow_ms, "lblAirFlow_ms")
        Me.lblAirFlow_ms.Name = "lblAirFlow_ms"
        Me.HelpProvider1.SetShowHelp(Me.lblAirFlow_ms, CBool(resources.GetObject("lblAirFlow_ms.ShowHelp")))
        '
        'lblTemperature
        '
        Me.lblTemperature.BackColor = System.Drawing.Color.White
        Me.lblTemperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblTemperature, "lblTemperature")
        Me.lblTemperature.Name = "lblTemperature"
        Me.HelpProvider1.SetShowHelp(Me.lblTemperature, CBool(resources.GetObject("lblTemperature.ShowHelp")))
        '
        'fraRelays
        '
        Me.fraRelays.Controls.Add(Me.lblRelayAlarmMain)
        Me.fraRelays.Controls.Add(Me.lblRelaySignal)
        Me.fraRelays.Controls.Add(Me.lblRelayFault)
        resources.ApplyResources(Me.fraRelays, "fraRelays")
        Me.fraRelays.Name = "fraRelays"
        Me.HelpProvider1.SetShowHelp(Me.fraRelays, CBool(resources.GetObject("fraRelays.ShowHelp")))
        Me.fraRelays.TabStop = False
        '
        'lblRelayAlarmMain
        '
        Me.lblRelayAlarmMain.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayAlarmMain, "lblRelayAlarmMain")
        Me.lblRelayAlarmMain.Name = "lblRelayAlarmMain"
        Me.HelpProvider1.SetShowHelp(Me.lblRelayAlarmMain, CBool(resources.GetObject("lblRelayAlarmMain.ShowHelp")))
        '
        'lblRelaySignal
        '
        Me.lblRelaySignal.BackColor = System.Drawing.Color.White
        Me.lblRelaySignal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelaySignal, "lblRelaySignal")
        Me.lblRelaySignal.Name = "lblRelaySignal"
        Me.HelpProvider1.SetShowHelp(Me.lblRelaySignal, CBool(resources.GetObject("lblRelaySignal.ShowHelp")))
        '
        'lblRelayFault
        '
        Me.lblRelayFault.BackColor = System.Drawing.Color.White
        Me.lblRelayFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayFault, "lblRelayFault")
        Me.lblRelayFault.Name = "lblRelayFault"
        Me.HelpProvider1.SetShowHelp(Me.lblRelayFault, CBool(resources.GetObject("lblRelayFault.ShowHelp")))
        '
        'fraAnalysis
        '
        Me.fraAnalysis.Controls.Add(Me.PictureBox9)
        Me.fraAnalysis.Controls.Add(Me.lblAnalysis)
        resources.ApplyResources(Me.fraAnalysis, "fraAnalysis")
        Me.fraAnalysis.Name = "fraAnalysis"
        Me.HelpProvider1.SetShowHelp(Me.fraAnalysis, CBool(resources.GetObject("fraAnalysis.ShowHelp")))
        Me.fraAnalysis.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.Icon_1_Lupe_120727_32x32
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.HelpProvider1.SetShowHelp(Me.PictureBox9, CBool(resources.GetObject("PictureBox9.ShowHelp")))
        Me.PictureBox9.TabStop = False
        '
        'lblAnalysis
        '
        resources.ApplyResources(Me.lblAnalysis, "lblAnalysis")
        Me.lblAnalysis.Name = "lblAnalysis"
        Me.HelpProvider1.SetShowHelp(Me.lblAnalysis, CBool(resources.GetObject("lblAnalysis.ShowHelp")))
        '
        'fraStatus
        '
        Me.fraStatus.Controls.Add(Me.lblPowerSupplyD)
        Me.fraStatus.Controls.Add(Me.lblPowerSupply)
        Me.fraStatus.Controls.Add(Me.lblLEDFault)
        Me.fraStatus.Controls.Add(Me.lblLEDIllusion)
        Me.fraStatus.Controls.Add(Me.lblLEDPower)
        Me.fraStatus.Controls.Add(Me.picIllusion)
        Me.fraStatus.Controls.Add(Me.picFault)
        Me.fraStatus.Controls.Add(Me.picPower)
        Me.fraStatus.Controls.Add(Me.picLEDPower)
        Me.fraStatus.Controls.Add(Me.picLEDFault)
        Me.fraStatus.Controls.Add(Me.picLEDIllusion)
        resources.ApplyResources(Me.fraStatus, "fraStatus")
        Me.fraStatus.Name = "fraStatus"
        Me.HelpProvider1.SetShowHelp(Me.fraStatus, CBool(resources.GetObject("fraStatus.ShowHelp")))
        Me.fraStatus.TabStop = False
        '
        'lblPowerSupplyD
        '
        resources.ApplyResources(Me.lblPowerSupplyD, "lblPowerSupplyD")
        Me.lblPowerSupplyD.Name = "lblPowerSupplyD"
        Me.HelpProvider1.SetShowHelp(Me.lblPowerSupplyD, CBool(resources.GetObject("lblPowerSupplyD.ShowHelp")))
        '
        'lblPowerSupply
        '
        Me.lblPowerSupply.BackColor = System.Drawing.Color.White
        Me.lblPowerSupply.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblPowerSupply, "lblPowerSupply")
        Me.lblPowerSupply.Name = "lblPowerSupply"
        Me.HelpProvider1.SetShowHelp(Me.lblPowerSupply, CBool(resources.GetObject("lblPowerSupply.ShowHelp")))
        '
        'lblLEDFault
        '
        resources.ApplyResources(Me.lblLEDFault, "lblLEDFault")
        Me.lblLEDFault.Name = "lblLEDFault"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDFault, CBool(resources.GetObject("lblLEDFault.ShowHelp")))
        '
        'lblLEDIllusion
        '
        resources.ApplyResources(Me.lblLEDIllusion, "lblLEDIllusion")
        Me.lblLEDIllusion.Name = "lblLEDIllusion"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDIllusion, CBool(resources.GetObject("lblLEDIllusion.ShowHelp")))
        '
        'lblLEDPower
        '
        resources.ApplyResources(Me.lblLEDPower, "lblLEDPower")
        Me.lblLEDPower.Name = "lblLEDPower"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDPower, CBool(resources.GetObject("lblLEDPower.ShowHelp")))
        '
        'picIllusion
        '
        Me.picIllusion.Image = My.Resources.Resources.Symbol_Taeuschung_1
        resources.ApplyResources(Me.picIllusion, "picIllusion")
        Me.picIllusion.Name = "picIllusion"
        Me.HelpProvider1.SetShowHelp(Me.picIllusion, CBool(resources.GetObject("picIllusion.ShowHelp")))
        Me.picIllusion.TabStop = False
        '
        'picFault
        '
        Me.picFault.Image = My.Resources.Resources.Symbol_Stoerung
        resources.ApplyResources(Me.picFault, "picFault")
        Me.picFault.Name = "picFault"
        Me.HelpProvider1.SetShowHelp(Me.picFault, CBool(resources.GetObject("picFault.ShowHelp")))
        Me.picFault.TabStop = False
        '
        'picPower
        '
        Me.picPower.Image = My.Resources.Resources.PicPower
        resources.ApplyResources(Me.picPower, "picPower")
        Me.picPower.Name = "picPower"
        Me.HelpProvider1.SetShowHelp(Me.picPower, CBool(resources.GetObject("picPower.ShowHelp")))
        Me.picPower.TabStop = False
        '
        'picLEDPower
        '
        Me.picLEDPower.BackColor = System.Drawing.Color.White
        Me.picLEDPower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDPower, "picLEDPower")
        Me.picLEDPower.Name = "picLEDPower"
        Me.HelpProvider1.SetShowHelp(Me.picLEDPower, CBool(resources.GetObject("picLEDPower.ShowHelp")))
        Me.picLEDPower.TabStop = False
        '
        'picLEDFault
        '
        Me.picLEDFault.BackColor = System.Drawing.Color.White
        Me.picLEDFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDFault, "picLEDFault")
        Me.picLEDFault.Name = "picLEDFault"
        Me.HelpProvider1.SetShowHelp(Me.picLEDFault, CBool(resources.GetObject("picLEDFault.ShowHelp")))
        Me.picLEDFault.TabStop = False
        '
        'picLEDIllusion
        '
        Me.picLEDIllusion.BackColor = System.Drawing.Color.White
        Me.picLEDIllusion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDIllusion, "picLEDIllusion")
        Me.picLEDIllusion.Name = "picLEDIllusion"
        Me.HelpProvider1.SetShowHelp(Me.picLEDIllusion, CBool(resources.GetObject("picLEDIllusion.ShowHelp")))
        Me.picLEDIllusion.TabStop = False
        '
        'fraSmokelevel
        '
        Me.fraSmokelevel.Controls.Add(Me.lblSmokelevel)
        Me.fraSmokelevel.Controls.Add(Me.fraGraph01)
        resources.ApplyResources(Me.fraSmokelevel, "fraSmokelevel")
        Me.fraSmokelevel.Name = "fraSmokelevel"
        Me.HelpProvider1.SetShowHelp(Me.fraSmokelevel, CBool(resources.GetObject("fraSmokelevel.ShowHelp")))
        Me.fraSmokelevel.TabStop = False
        '
        'lblSmokelevel
        '
        Me.lblSmokelevel.BackColor = System.Drawing.Color.White
        Me.lblSmokelevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSmokelevel, "lblSmokelevel")
        Me.lblSmokelevel.Name = "lblSmokelevel"
        Me.HelpProvider1.SetShowHelp(Me.lblSmokelevel, CBool(resources.GetObject("lblSmokelevel.ShowHelp")))
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.picGraph01Disabled)
        Me.fraGraph01.Controls.Add(Me.picAnalysis)
        Me.fraGraph01.Controls.Add(Me.fraAlarmInfoLevel)
        Me.fraGraph01.Controls.Add(Me.fraAlarmPreLevel)
        Me.fraGraph01.Controls.Add(Me.fraAlarmLevel)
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
        Me.fraGraph01.Controls.Add(Me.picAnalysisLevel)
        resources.ApplyResources(Me.fraGraph01, "fraGraph01")
        Me.fraGraph01.Name = "fraGraph01"
        Me.HelpProvider1.SetShowHelp(Me.fraGraph01, CBool(resources.GetObject("fraGraph01.ShowHelp")))
        '
        'picGraph01Disabled
        '
        Me.picGraph01Disabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGraph01Disabled, "picGraph01Disabled")
        Me.picGraph01Disabled.Name = "picGraph01Disabled"
        Me.HelpProvider1.SetShowHelp(Me.picGraph01Disabled, CBool(resources.GetObject("picGraph01Disabled.ShowHelp")))
        Me.picGraph01Disabled.TabStop = False
        '
        'picAnalysis
        '
        Me.picAnalysis.Image = My.Resources.Resources.Icon_1_Lupe_120727_32x32
        resources.ApplyResources(Me.picAnalysis, "picAnalysis")
        Me.picAnalysis.Name = "picAnalysis"
        Me.HelpProvider1.SetShowHelp(Me.picAnalysis, CBool(resources.GetObject("picAnalysis.ShowHelp")))
        Me.picAnalysis.TabStop = False
        '
        'fraAlarmInfoLevel
        '
        Me.fraAlarmInfoLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmInfoLevel.Controls.Add(Me.lblAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picLEDAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picAlarmInfoLevelLine)
        resources.ApplyResources(Me.fraAlarmInfoLevel, "fraAlarmInfoLevel")
        Me.fraAlarmInfoLevel.Name = "fraAlarmInfoLevel"
        Me.HelpProvider1.SetShowHelp(Me.fraAlarmInfoLevel, CBool(resources.GetObject("fraAlarmInfoLevel.ShowHelp")))
        '
        'lblAlarmInfoLevel
        '
        resources.ApplyResources(Me.lblAlarmInfoLevel, "lblAlarmInfoLevel")
        Me.lblAlarmInfoLevel.Name = "lblAlarmInfoLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmInfoLevel, CBool(resources.GetObject("lblAlarmInfoLevel.ShowHelp")))
        '
        'picAlarmInfoLevel
        '
        Me.picAlarmInfoLevel.Image = My.Resources.Resources.Symbol_IA
        resources.ApplyResources(Me.picAlarmInfoLevel, "picAlarmInfoLevel")
        Me.picAlarmInfoLevel.Name = "picAlarmInfoLevel"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmInfoLevel, CBool(resources.GetObject("picAlarmInfoLevel.ShowHelp")))
        Me.picAlarmInfoLevel.TabStop = False
        '
        'picLEDAlarmInfoLevel
        '
        Me.picLEDAlarmInfoLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmInfoLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarmInfoLevel, "picLEDAlarmInfoLevel")
        Me.picLEDAlarmInfoLevel.Name = "picLEDAlarmInfoLevel"
        Me.HelpProvider1.SetShowHelp(Me.picLEDAlarmInfoLevel, CBool(resources.GetObject("picLEDAlarmInfoLevel.ShowHelp")))
        Me.picLEDAlarmInfoLevel.TabStop = False
        '
        'picAlarmInfoLevelLine
        '
        Me.picAlarmInfoLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picAlarmInfoLevelLine, "picAlarmInfoLevelLine")
        Me.picAlarmInfoLevelLine.Name = "picAlarmInfoLevelLine"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmInfoLevelLine, CBool(resources.GetObject("picAlarmInfoLevelLine.ShowHelp")))
        Me.picAlarmInfoLevelLine.TabStop = False
        '
        'fraAlarmPreLevel
        '
        Me.fraAlarmPreLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmPreLevel.Controls.Add(Me.lblAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picLEDAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picAlarmPreLevelLine)
        resources.ApplyResources(Me.fraAlarmPreLevel, "fraAlarmPreLevel")
        Me.fraAlarmPreLevel.Name = "fraAlarmPreLevel"
        Me.HelpProvider1.SetShowHelp(Me.fraAlarmPreLevel, CBool(resources.GetObject("fraAlarmPreLevel.ShowHelp")))
        '
        'lblAlarmPreLevel
        '
        resources.ApplyResources(Me.lblAlarmPreLevel, "lblAlarmPreLevel")
        Me.lblAlarmPreLevel.Name = "lblAlarmPreLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmPreLevel, CBool(resources.GetObject("lblAlarmPreLevel.ShowHelp")))
        '
        'picAlarmPreLevel
        '
        Me.picAlarmPreLevel.Image = My.Resources.Resources.Symbol_VA
        resources.ApplyResources(Me.picAlarmPreLevel, "picAlarmPreLevel")
        Me.picAlarmPreLevel.Name = "picAlarmPreLevel"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmPreLevel, CBool(resources.GetObject("picAlarmPreLevel.ShowHelp")))
        Me.picAlarmPreLevel.TabStop = False
        '
        'picLEDAlarmPreLevel
        '
        Me.picLEDAlarmPreLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmPreLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarmPreLevel, "picLEDAlarmPreLevel")
        Me.picLEDAlarmPreLevel.Name = "picLEDAlarmPreLevel"
        Me.HelpProvider1.SetShowHelp(Me.picLEDAlarmPreLevel, CBool(resources.GetObject("picLEDAlarmPreLevel.ShowHelp")))
        Me.picLEDAlarmPreLevel.TabStop = False
        '
        'picAlarmPreLevelLine
        '
        Me.picAlarmPreLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picAlarmPreLevelLine, "picAlarmPreLevelLine")
        Me.picAlarmPreLevelLine.Name = "picAlarmPreLevelLine"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmPreLevelLine, CBool(resources.GetObject("picAlarmPreLevelLine.ShowHelp")))
        Me.picAlarmPreLevelLine.TabStop = False
        '
        'fraAlarmLevel
        '
        Me.fraAlarmLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel.Controls.Add(Me.lblAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picLEDAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevelLine)
        resources.ApplyResources(Me.fraAlarmLevel, "fraAlarmLevel")
        Me.fraAlarmLevel.Name = "fraAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.fraAlarmLevel, CBool(resources.GetObject("fraAlarmLevel.ShowHelp")))
        '
        'lblAlarmLevel
        '
        resources.ApplyResources(Me.lblAlarmLevel, "lblAlarmLevel")
        Me.lblAlarmLevel.Name = "lblAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmLevel, CBool(resources.GetObject("lblAlarmLevel.ShowHelp")))
        '
        'picAlarmLevel
        '
        Me.picAlarmLevel.Image = My.Resources.Resources.Symbol_HA
        resources.ApplyResources(Me.picAlarmLevel, "picAlarmLevel")
        Me.picAlarmLevel.Name = "picAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmLevel, CBool(resources.GetObject("picAlarmLevel.ShowHelp")))
        Me.picAlarmLevel.TabStop = False
        '
        'picLEDAlarmLevel
        '
        Me.picLEDAlarmLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarmLevel, "picLEDAlarmLevel")
        Me.picLEDAlarmLevel.Name = "picLEDAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.picLEDAlarmLevel, CBool(resources.GetObject("picLEDAlarmLevel.ShowHelp")))
        Me.picLEDAlarmLevel.TabStop = False
        '
        'picAlarmLevelLine
        '
        Me.picAlarmLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picAlarmLevelLine, "picAlarmLevelLine")
        Me.picAlarmLevelLine.Name = "picAlarmLevelLine"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmLevelLine, CBool(resources.GetObject("picAlarmLevelLine.ShowHelp")))
        Me.picAlarmLevelLine.TabStop = False
        '
        'lblGraph01_4
        '
        resources.ApplyResources(Me.lblGraph01_4, "lblGraph01_4")
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_4, CBool(resources.GetObject("lblGraph01_4.ShowHelp")))
        '
        'lblGraph01_10
        '
        resources.ApplyResources(Me.lblGraph01_10, "lblGraph01_10")
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_10, CBool(resources.GetObject("lblGraph01_10.ShowHelp")))
        '
        'lblGraph01_9
        '
        resources.ApplyResources(Me.lblGraph01_9, "lblGraph01_9")
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_9, CBool(resources.GetObject("lblGraph01_9.ShowHelp")))
        '
        'lblGraph01_8
        '
        resources.ApplyResources(Me.lblGraph01_8, "lblGraph01_8")
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_8, CBool(resources.GetObject("lblGraph01_8.ShowHelp")))
        '
        'lblGraph01_7
        '
        resources.ApplyResources(Me.lblGraph01_7, "lblGraph01_7")
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_7, CBool(resources.GetObject("lblGraph01_7.ShowHelp")))
        '
        'lblGraph01_6
        '
        resources.ApplyResources(Me.lblGraph01_6, "lblGraph01_6")
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_6, CBool(resources.GetObject("lblGraph01_6.ShowHelp")))
        '
        'lblGraph01_5
        '
        resources.ApplyResources(Me.lblGraph01_5, "lblGraph01_5")
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_5, CBool(resources.GetObject("lblGraph01_5.ShowHelp")))
        '
        'lblGraph01_3
        '
        resources.ApplyResources(Me.lblGraph01_3, "lblGraph01_3")
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_3, CBool(resources.GetObject("lblGraph01_3.ShowHelp")))
        '
        'lblGraph01_2
        '
        resources.ApplyResources(Me.lblGraph01_2, "lblGraph01_2")
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_2, CBool(resources.GetObject("lblGraph01_2.ShowHelp")))
        '
        'lblGraph01_1
        '
        resources.ApplyResources(Me.lblGraph01_1, "lblGraph01_1")
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_1, CBool(resources.GetObject("lblGraph01_1.ShowHelp")))
        '
        'lblGraph01_0
        '
        resources.ApplyResources(Me.lblGraph01_0, "lblGraph01_0")
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_0, CBool(resources.GetObject("lblGraph01_0.ShowHelp")))
        '
        'picGraph01
        '
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGraph01, "picGraph01")
        Me.picGraph01.Name = "picGraph01"
        Me.HelpProvider1.SetShowHelp(Me.picGraph01, CBool(resources.GetObject("picGraph01.ShowHelp")))
        Me.picGraph01.TabStop = False
        '
        'picAnalysisLevel
        '
        Me.picAnalysisLevel.BackColor = System.Drawing.Color.Transparent
        Me.picAnalysisLevel.Image = My.Resources.Resources.LineAnalysisLevel04
        resources.ApplyResources(Me.picAnalysisLevel, "picAnalysisLevel")
        Me.picAnalysisLevel.Name = "picAnalysisLevel"
        Me.HelpProvider1.SetShowHelp(Me.picAnalysisLevel, CBool(resources.GetObject("picAnalysisLevel.ShowHelp")))
        Me.picAnalysisLevel.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fraMessagesAirflowModule)
        Me.TabPage2.Controls.Add(Me.fraMessagesReset)
        Me.TabPage2.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage2.Controls.Add(Me.fraMessagesDetector)
        Me.TabPage2.Controls.Add(Me.fraMessagesMainboard)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.HelpProvider1.SetShowHelp(Me.TabPage2, CBool(resources.GetObject("TabPage2.ShowHelp")))
        Me.TabPage2.Tag = "1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fraMessagesAirflowModule
        '
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow08)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow08)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow09)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow09)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow02)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow02)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow07)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow01)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow07)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow01)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow03)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow03)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow06)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow04)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow06)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow04)
        Me.fraMessagesAirflowModule.Controls.Add(Me.lblErrAirflow05)
        Me.fraMessagesAirflowModule.Controls.Add(Me.picErrAirflow05)
        resources.ApplyResources(Me.fraMessagesAirflowModule, "fraMessagesAirflowModule")
        Me.fraMessagesAirflowModule.Name = "fraMessagesAirflowModule"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesAirflowModule, CBool(resources.GetObject("fraMessagesAirflowModule.ShowHelp")))
        Me.fraMessagesAirflowModule.TabStop = False
        '
        'picErrAirflow08
        '
        Me.picErrAirflow08.BackColor = System.Drawing.Color.White
        Me.picErrAirflow08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow08, "picErrAirflow08")
        Me.picErrAirflow08.Name = "picErrAirflow08"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow08, CBool(resources.GetObject("picErrAirflow08.ShowHelp")))
        Me.picErrAirflow08.TabStop = False
        '
        'lblErrAirflow08
        '
        resources.ApplyResources(Me.lblErrAirflow08, "lblErrAirflow08")
        Me.lblErrAirflow08.Name = "lblErrAirflow08"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow08, CBool(resources.GetObject("lblErrAirflow08.ShowHelp")))
        '
        'picErrAirflow09
        '
        Me.picErrAirflow09.BackColor = System.Drawing.Color.White
        Me.picErrAirflow09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow09, "picErrAirflow09")
        Me.picErrAirflow09.Name = "picErrAirflow09"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow09, CBool(resources.GetObject("picErrAirflow09.ShowHelp")))
        Me.picErrAirflow09.TabStop = False
        '
        'lblErrAirflow09
        '
        resources.ApplyResources(Me.lblErrAirflow09, "lblErrAirflow09")
        Me.lblErrAirflow09.Name = "lblErrAirflow09"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow09, CBool(resources.GetObject("lblErrAirflow09.ShowHelp")))
        '
        'lblErrAirflow02
        '
        resources.ApplyResources(Me.lblErrAirflow02, "lblErrAirflow02")
        Me.lblErrAirflow02.Name = "lblErrAirflow02"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow02, CBool(resources.GetObject("lblErrAirflow02.ShowHelp")))
        '
        'picErrAirflow02
        '
        Me.picErrAirflow02.BackColor = System.Drawing.Color.White
        Me.picErrAirflow02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow02, "picErrAirflow02")
        Me.picErrAirflow02.Name = "picErrAirflow02"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow02, CBool(resources.GetObject("picErrAirflow02.ShowHelp")))
        Me.picErrAirflow02.TabStop = False
        '
        'lblErrAirflow07
        '
        resources.ApplyResources(Me.lblErrAirflow07, "lblErrAirflow07")
        Me.lblErrAirflow07.Name = "lblErrAirflow07"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow07, CBool(resources.GetObject("lblErrAirflow07.ShowHelp")))
        '
        'picErrAirflow01
        '
        Me.picErrAirflow01.BackColor = System.Drawing.Color.White
        Me.picErrAirflow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow01, "picErrAirflow01")
        Me.picErrAirflow01.Name = "picErrAirflow01"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow01, CBool(resources.GetObject("picErrAirflow01.ShowHelp")))
        Me.picErrAirflow01.TabStop = False
        '
        'picErrAirflow07
        '
        Me.picErrAirflow07.BackColor = System.Drawing.Color.White
        Me.picErrAirflow07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow07, "picErrAirflow07")
        Me.picErrAirflow07.Name = "picErrAirflow07"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow07, CBool(resources.GetObject("picErrAirflow07.ShowHelp")))
        Me.picErrAirflow07.TabStop = False
        '
        'lblErrAirflow01
        '
        resources.ApplyResources(Me.lblErrAirflow01, "lblErrAirflow01")
        Me.lblErrAirflow01.Name = "lblErrAirflow01"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow01, CBool(resources.GetObject("lblErrAirflow01.ShowHelp")))
        '
        'picErrAirflow03
        '
        Me.picErrAirflow03.BackColor = System.Drawing.Color.White
        Me.picErrAirflow03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow03, "picErrAirflow03")
        Me.picErrAirflow03.Name = "picErrAirflow03"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow03, CBool(resources.GetObject("picErrAirflow03.ShowHelp")))
        Me.picErrAirflow03.TabStop = False
        '
        'lblErrAirflow03
        '
        resources.ApplyResources(Me.lblErrAirflow03, "lblErrAirflow03")
        Me.lblErrAirflow03.Name = "lblErrAirflow03"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow03, CBool(resources.GetObject("lblErrAirflow03.ShowHelp")))
        '
        'lblErrAirflow06
        '
        resources.ApplyResources(Me.lblErrAirflow06, "lblErrAirflow06")
        Me.lblErrAirflow06.Name = "lblErrAirflow06"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow06, CBool(resources.GetObject("lblErrAirflow06.ShowHelp")))
        '
        'lblErrAirflow04
        '
        resources.ApplyResources(Me.lblErrAirflow04, "lblErrAirflow04")
        Me.lblErrAirflow04.Name = "lblErrAirflow04"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow04, CBool(resources.GetObject("lblErrAirflow04.ShowHelp")))
        '
        'picErrAirflow06
        '
        Me.picErrAirflow06.BackColor = System.Drawing.Color.White
        Me.picErrAirflow06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow06, "picErrAirflow06")
        Me.picErrAirflow06.Name = "picErrAirflow06"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow06, CBool(resources.GetObject("picErrAirflow06.ShowHelp")))
        Me.picErrAirflow06.TabStop = False
        '
        'picErrAirflow04
        '
        Me.picErrAirflow04.BackColor = System.Drawing.Color.White
        Me.picErrAirflow04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrAirflow04, "picErrAirflow04")
        Me.picErrAirflow04.Name = "picErrAirflow04"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow04, CBool(resources.GetObject("picErrAirflow04.ShowHelp")))
        Me.picErrAirflow04.TabStop = False
        '
        'lblErrAirflow05
        '
        resources.ApplyResources(Me.lblErrAirflow05, "lblErrAirflow05")
        Me.lblErrAirflow05.Name = "lblErrAirflow05"
        Me.HelpProvider1.SetShowHelp(Me.lblErrAirflow05, CBool(resources.GetObject("lblErrAirflow05.ShowHelp")))
        '
        'picErrAirflow05
        '
        Me.picErrAirflow05.BackColor = System.Drawing.Color.White
        Me.picErrAirflow05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflow05.Image = My.Resources.Resources.MessageSaved
        resources.ApplyResources(Me.picErrAirflow05, "picErrAirflow05")
        Me.picErrAirflow05.Name = "picErrAirflow05"
        Me.HelpProvider1.SetShowHelp(Me.picErrAirflow05, CBool(resources.GetObject("picErrAirflow05.ShowHelp")))
        Me.picErrAirflow05.TabStop = False
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        resources.ApplyResources(Me.fraMessagesReset, "fraMessagesReset")
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesReset, CBool(resources.GetObject("fraMessagesReset.ShowHelp")))
        Me.fraMessagesReset.TabStop = False
        '
        'btnMessagesReset
        '
        resources.ApplyResources(Me.btnMessagesReset, "btnMessagesReset")
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.HelpProvider1.SetShowHelp(Me.btnMessagesReset, CBool(resources.GetObject("btnMessagesReset.ShowHelp")))
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        resources.ApplyResources(Me.fraMessagesLegend, "fraMessagesLegend")
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesLegend, CBool(resources.GetObject("fraMessagesLegend.ShowHelp")))
        Me.fraMessagesLegend.TabStop = False
        '
        'lblErrSavLegend
        '
        resources.ApplyResources(Me.lblErrSavLegend, "lblErrSavLegend")
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.HelpProvider1.SetShowHelp(Me.lblErrSavLegend, CBool(resources.GetObject("lblErrSavLegend.ShowHelp")))
        '
        'picErrSavLegend
        '
        Me.picErrSavLegend.BackColor = System.Drawing.Color.White
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.Image = My.Resources.Resources.MessageSaved
        resources.ApplyResources(Me.picErrSavLegend, "picErrSavLegend")
        Me.picErrSavLegend.Name = "picErrSavLegend"
        Me.HelpProvider1.SetShowHelp(Me.picErrSavLegend, CBool(resources.GetObject("picErrSavLegend.ShowHelp")))
        Me.picErrSavLegend.TabStop = False
        '
        'lblErrActLegend
        '
        resources.ApplyResources(Me.lblErrActLegend, "lblErrActLegend")
        Me.lblErrActLegend.Name = "lblErrActLegend"
        Me.HelpProvider1.SetShowHelp(Me.lblErrActLegend, CBool(resources.GetObject("lblErrActLegend.ShowHelp")))
        '
        'picErrActLegend
        '
        Me.picErrActLegend.BackColor = System.Drawing.Color.Yellow
        Me.picErrActLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrActLegend, "picErrActLegend")
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.HelpProvider1.SetShowHelp(Me.picErrActLegend, CBool(resources.GetObject("picErrActLegend.ShowHelp")))
        Me.picErrActLegend.TabStop = False
        '
        'fraMessagesDetector
        '
        Me.fraMessagesDetector.Controls.Add(Me.lblErrDetector04)
        Me.fraMessagesDetector.Controls.Add(Me.lblErrDetector05)
        Me.fraMessagesDetector.Controls.Add(Me.picErrDetector04)
        Me.fraMessagesDetector.Controls.Add(Me.lblErrDetector02)
        Me.fraMessagesDetector.Controls.Add(Me.picErrDetector05)
        Me.fraMessagesDetector.Controls.Add(Me.picErrDetector02)
        Me.fraMessagesDetector.Controls.Add(Me.lblErrDetector01)
        Me.fraMessagesDetector.Controls.Add(Me.picErrDetector01)
        Me.fraMessagesDetector.Controls.Add(Me.lblErrDetector03)
        Me.fraMessagesDetector.Controls.Add(Me.picErrDetector03)
        resources.ApplyResources(Me.fraMessagesDetector, "fraMessagesDetector")
        Me.fraMessagesDetector.Name = "fraMessagesDetector"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesDetector, CBool(resources.GetObject("fraMessagesDetector.ShowHelp")))
        Me.fraMessagesDetector.TabStop = False
        '
        'lblErrDetector04
        '
        resources.ApplyResources(Me.lblErrDetector04, "lblErrDetector04")
        Me.lblErrDetector04.Name = "lblErrDetector04"
        Me.HelpProvider1.SetShowHelp(Me.lblErrDetector04, CBool(resources.GetObject("lblErrDetector04.ShowHelp")))
        '
        'lblErrDetector05
        '
        resources.ApplyResources(Me.lblErrDetector05, "lblErrDetector05")
        Me.lblErrDetector05.Name = "lblErrDetector05"
        Me.HelpProvider1.SetShowHelp(Me.lblErrDetector05, CBool(resources.GetObject("lblErrDetector05.ShowHelp")))
        '
        'picErrDetector04
        '
        Me.picErrDetector04.BackColor = System.Drawing.Color.White
        Me.picErrDetector04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrDetector04, "picErrDetector04")
        Me.picErrDetector04.Name = "picErrDetector04"
        Me.HelpProvider1.SetShowHelp(Me.picErrDetector04, CBool(resources.GetObject("picErrDetector04.ShowHelp")))
        Me.picErrDetector04.TabStop = False
        '
        'lblErrDetector02
        '
        resources.ApplyResources(Me.lblErrDetector02, "lblErrDetector02")
        Me.lblErrDetector02.Name = "lblErrDetector02"
        Me.HelpProvider1.SetShowHelp(Me.lblErrDetector02, CBool(resources.GetObject("lblErrDetector02.ShowHelp")))
        '
        'picErrDetector05
        '
        Me.picErrDetector05.BackColor = System.Drawing.Color.White
        Me.picErrDetector05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrDetector05, "picErrDetector05")
        Me.picErrDetector05.Name = "picErrDetector05"
        Me.HelpProvider1.SetShowHelp(Me.picErrDetector05, CBool(resources.GetObject("picErrDetector05.ShowHelp")))
        Me.picErrDetector05.TabStop = False
        '
        'picErrDetector02
        '
        Me.picErrDetector02.BackColor = System.Drawing.Color.White
        Me.picErrDetector02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrDetector02, "picErrDetector02")
        Me.picErrDetector02.Name = "picErrDetector02"
        Me.HelpProvider1.SetShowHelp(Me.picErrDetector02, CBool(resources.GetObject("picErrDetector02.ShowHelp")))
        Me.picErrDetector02.TabStop = False
        '
        'lblErrDetector01
        '
        resources.ApplyResources(Me.lblErrDetector01, "lblErrDetector01")
        Me.lblErrDetector01.Name = "lblErrDetector01"
        Me.HelpProvider1.SetShowHelp(Me.lblErrDetector01, CBool(resources.GetObject("lblErrDetector01.ShowHelp")))
        '
        'picErrDetector01
        '
        Me.picErrDetector01.BackColor = System.Drawing.Color.White
        Me.picErrDetector01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrDetector01, "picErrDetector01")
        Me.picErrDetector01.Name = "picErrDetector01"
        Me.HelpProvider1.SetShowHelp(Me.picErrDetector01, CBool(resources.GetObject("picErrDetector01.ShowHelp")))
        Me.picErrDetector01.TabStop = False
        '
        'lblErrDetector03
        '
        resources.ApplyResources(Me.lblErrDetector03, "lblErrDetector03")
        Me.lblErrDetector03.Name = "lblErrDetector03"
        Me.HelpProvider1.SetShowHelp(Me.lblErrDetector03, CBool(resources.GetObject("lblErrDetector03.ShowHelp")))
        '
        'picErrDetector03
        '
        Me.picErrDetector03.BackColor = System.Drawing.Color.White
        Me.picErrDetector03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrDetector03, "picErrDetector03")
        Me.picErrDetector03.Name = "picErrDetector03"
        Me.HelpProvider1.SetShowHelp(Me.picErrDetector03, CBool(resources.GetObject("picErrDetector03.ShowHelp")))
        Me.picErrDetector03.TabStop = False
        '
        'fraMessagesMainboard
        '
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard09)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard09)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard10)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard08)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard10)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard08)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard06)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard06)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard05)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard05)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard04)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard04)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard07)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard07)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard03)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard03)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard02)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard02)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboard01)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboard01)
        resources.ApplyResources(Me.fraMessagesMainboard, "fraMessagesMainboard")
        Me.fraMessagesMainboard.Name = "fraMessagesMainboard"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesMainboard, CBool(resources.GetObject("fraMessagesMainboard.ShowHelp")))
        Me.fraMessagesMainboard.TabStop = False
        '
        'lblErrMainboard09
        '
        resources.ApplyResources(Me.lblErrMainboard09, "lblErrMainboard09")
        Me.lblErrMainboard09.Name = "lblErrMainboard09"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard09, CBool(resources.GetObject("lblErrMainboard09.ShowHelp")))
        '
        'picErrMainboard09
        '
        Me.picErrMainboard09.BackColor = System.Drawing.Color.White
        Me.picErrMainboard09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard09, "picErrMainboard09")
        Me.picErrMainboard09.Name = "picErrMainboard09"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard09, CBool(resources.GetObject("picErrMainboard09.ShowHelp")))
        Me.picErrMainboard09.TabStop = False
        '
        'lblErrMainboard10
        '
        resources.ApplyResources(Me.lblErrMainboard10, "lblErrMainboard10")
        Me.lblErrMainboard10.Name = "lblErrMainboard10"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard10, CBool(resources.GetObject("lblErrMainboard10.ShowHelp")))
        '
        'lblErrMainboard08
        '
        resources.ApplyResources(Me.lblErrMainboard08, "lblErrMainboard08")
        Me.lblErrMainboard08.Name = "lblErrMainboard08"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard08, CBool(resources.GetObject("lblErrMainboard08.ShowHelp")))
        '
        'picErrMainboard10
        '
        Me.picErrMainboard10.BackColor = System.Drawing.Color.White
        Me.picErrMainboard10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard10, "picErrMainboard10")
        Me.picErrMainboard10.Name = "picErrMainboard10"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard10, CBool(resources.GetObject("picErrMainboard10.ShowHelp")))
        Me.picErrMainboard10.TabStop = False
        '
        'picErrMainboard08
        '
        Me.picErrMainboard08.BackColor = System.Drawing.Color.White
        Me.picErrMainboard08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard08, "picErrMainboard08")
        Me.picErrMainboard08.Name = "picErrMainboard08"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard08, CBool(resources.GetObject("picErrMainboard08.ShowHelp")))
        Me.picErrMainboard08.TabStop = False
        '
        'lblErrMainboard06
        '
        resources.ApplyResources(Me.lblErrMainboard06, "lblErrMainboard06")
        Me.lblErrMainboard06.Name = "lblErrMainboard06"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard06, CBool(resources.GetObject("lblErrMainboard06.ShowHelp")))
        '
        'picErrMainboard06
        '
        Me.picErrMainboard06.BackColor = System.Drawing.Color.White
        Me.picErrMainboard06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard06, "picErrMainboard06")
        Me.picErrMainboard06.Name = "picErrMainboard06"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard06, CBool(resources.GetObject("picErrMainboard06.ShowHelp")))
        Me.picErrMainboard06.TabStop = False
        '
        'lblErrMainboard05
        '
        resources.ApplyResources(Me.lblErrMainboard05, "lblErrMainboard05")
        Me.lblErrMainboard05.Name = "lblErrMainboard05"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard05, CBool(resources.GetObject("lblErrMainboard05.ShowHelp")))
        '
        'picErrMainboard05
        '
        Me.picErrMainboard05.BackColor = System.Drawing.Color.White
        Me.picErrMainboard05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard05, "picErrMainboard05")
        Me.picErrMainboard05.Name = "picErrMainboard05"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard05, CBool(resources.GetObject("picErrMainboard05.ShowHelp")))
        Me.picErrMainboard05.TabStop = False
        '
        'lblErrMainboard04
        '
        resources.ApplyResources(Me.lblErrMainboard04, "lblErrMainboard04")
        Me.lblErrMainboard04.Name = "lblErrMainboard04"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard04, CBool(resources.GetObject("lblErrMainboard04.ShowHelp")))
        '
        'picErrMainboard04
        '
        Me.picErrMainboard04.BackColor = System.Drawing.Color.White
        Me.picErrMainboard04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard04, "picErrMainboard04")
        Me.picErrMainboard04.Name = "picErrMainboard04"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard04, CBool(resources.GetObject("picErrMainboard04.ShowHelp")))
        Me.picErrMainboard04.TabStop = False
        '
        'lblErrMainboard07
        '
        resources.ApplyResources(Me.lblErrMainboard07, "lblErrMainboard07")
        Me.lblErrMainboard07.Name = "lblErrMainboard07"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard07, CBool(resources.GetObject("lblErrMainboard07.ShowHelp")))
        '
        'picErrMainboard07
        '
        Me.picErrMainboard07.BackColor = System.Drawing.Color.White
        Me.picErrMainboard07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard07, "picErrMainboard07")
        Me.picErrMainboard07.Name = "picErrMainboard07"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard07, CBool(resources.GetObject("picErrMainboard07.ShowHelp")))
        Me.picErrMainboard07.TabStop = False
        '
        'lblErrMainboard03
        '
        resources.ApplyResources(Me.lblErrMainboard03, "lblErrMainboard03")
        Me.lblErrMainboard03.Name = "lblErrMainboard03"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard03, CBool(resources.GetObject("lblErrMainboard03.ShowHelp")))
        '
        'picErrMainboard03
        '
        Me.picErrMainboard03.BackColor = System.Drawing.Color.White
        Me.picErrMainboard03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard03, "picErrMainboard03")
        Me.picErrMainboard03.Name = "picErrMainboard03"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard03, CBool(resources.GetObject("picErrMainboard03.ShowHelp")))
        Me.picErrMainboard03.TabStop = False
        '
        'lblErrMainboard02
        '
        resources.ApplyResources(Me.lblErrMainboard02, "lblErrMainboard02")
        Me.lblErrMainboard02.Name = "lblErrMainboard02"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard02, CBool(resources.GetObject("lblErrMainboard02.ShowHelp")))
        '
        'picErrMainboard02
        '
        Me.picErrMainboard02.BackColor = System.Drawing.Color.White
        Me.picErrMainboard02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard02, "picErrMainboard02")
        Me.picErrMainboard02.Name = "picErrMainboard02"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard02, CBool(resources.GetObject("picErrMainboard02.ShowHelp")))
        Me.picErrMainboard02.TabStop = False
        '
        'lblErrMainboard01
        '
        resources.ApplyResources(Me.lblErrMainboard01, "lblErrMainboard01")
        Me.lblErrMainboard01.Name = "lblErrMainboard01"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMainboard01, CBool(resources.GetObject("lblErrMainboard01.ShowHelp")))
        '
        'picErrMainboard01
        '
        Me.picErrMainboard01.BackColor = System.Drawing.Color.Yellow
        Me.picErrMainboard01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrMainboard01, "picErrMainboard01")
        Me.picErrMainboard01.Name = "picErrMainboard01"
        Me.HelpProvider1.SetShowHelp(Me.picErrMainboard01, CBool(resources.GetObject("picErrMainboard01.ShowHelp")))
        Me.picErrMainboard01.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.fraPatternAvailable)
        Me.TabPage3.Controls.Add(Me.fraSoftwareDevice)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.HelpProvider1.SetShowHelp(Me.TabPage3, CBool(resources.GetObject("TabPage3.ShowHelp")))
        Me.TabPage3.Tag = "1"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'fraPatternAvailable
        '
        Me.fraPatternAvailable.Controls.Add(Me.lblParameterPatternHead)
        Me.fraPatternAvailable.Controls.Add(Me.lblParameterPattern)
        Me.fraPatternAvailable.Controls.Add(Me.lblPatternFireHead)
        Me.fraPatternAvailable.Controls.Add(Me.lblPatternIllusionHead)
        Me.fraPatternAvailable.Controls.Add(Me.lstPatternIllusion)
        Me.fraPatternAvailable.Controls.Add(Me.lstPatternFire)
        resources.ApplyResources(Me.fraPatternAvailable, "fraPatternAvailable")
        Me.fraPatternAvailable.Name = "fraPatternAvailable"
        Me.HelpProvider1.SetShowHelp(Me.fraPatternAvailable, CBool(resources.GetObject("fraPatternAvailable.ShowHelp")))
        Me.fraPatternAvailable.TabStop = False
        '
        'lblParameterPatternHead
        '
        resources.ApplyResources(Me.lblParameterPatternHead, "lblParameterPatternHead")
        Me.lblParameterPatternHead.Name = "lblParameterPatternHead"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterPatternHead, CBool(resources.GetObject("lblParameterPatternHead.ShowHelp")))
        '
        'lblParameterPattern
        '
        Me.lblParameterPattern.BackColor = System.Drawing.Color.White
        Me.lblParameterPattern.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblParameterPattern, "lblParameterPattern")
        Me.lblParameterPattern.Name = "lblParameterPattern"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterPattern, CBool(resources.GetObject("lblParameterPattern.ShowHelp")))
        '
        'lblPatternFireHead
        '
        resources.ApplyResources(Me.lblPatternFireHead, "lblPatternFireHead")
        Me.lblPatternFireHead.Name = "lblPatternFireHead"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternFireHead, CBool(resources.GetObject("lblPatternFireHead.ShowHelp")))
        '
        'lblPatternIllusionHead
        '
        resources.ApplyResources(Me.lblPatternIllusionHead, "lblPatternIllusionHead")
        Me.lblPatternIllusionHead.Name = "lblPatternIllusionHead"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternIllusionHead, CBool(resources.GetObject("lblPatternIllusionHead.ShowHelp")))
        '
        'lstPatternIllusion
        '
        Me.lstPatternIllusion.FormattingEnabled = True
        resources.ApplyResources(Me.lstPatternIllusion, "lstPatternIllusion")
        Me.lstPatternIllusion.Name = "lstPatternIllusion"
        Me.lstPatternIllusion.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.HelpProvider1.SetShowHelp(Me.lstPatternIllusion, CBool(resources.GetObject("lstPatternIllusion.ShowHelp")))
        '
        'lstPatternFire
        '
        Me.lstPatternFire.FormattingEnabled = True
        resources.ApplyResources(Me.lstPatternFire, "lstPatternFire")
        Me.lstPatternFire.Name = "lstPatternFire"
        Me.lstPatternFire.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.HelpProvider1.SetShowHelp(Me.lstPatternFire, CBool(resources.GetObject("lstPatternFire.ShowHelp")))
        '
        'fraSoftwareDevice
        '
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModuleLeg04)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModuleLeg03)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialRelaisModule04)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialRelaisModule03)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModule04)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModule03)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterFan)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterFanHead)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModule02)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterMainboard)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialRelaisModule02)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareDetectorLeg)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModuleLeg02)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareMainboard)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModule01)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterHead)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialRelaisModule01)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialDetector)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareRelaisModuleLeg01)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareMainboardLeg)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareAirflowModule)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialMainboard)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterAirflowModule)
        Me.fraSoftwareDevice.Controls.Add(Me.lblParameterDetector)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialAirflowModule)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSerialHead)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareAirflowModuleLeg)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareDetector)
        Me.fraSoftwareDevice.Controls.Add(Me.lblSoftwareHead)
        resources.ApplyResources(Me.fraSoftwareDevice, "fraSoftwareDevice")
        Me.fraSoftwareDevice.Name = "fraSoftwareDevice"
        Me.HelpProvider1.SetShowHelp(Me.fraSoftwareDevice, CBool(resources.GetObject("fraSoftwareDevice.ShowHelp")))
        Me.fraSoftwareDevice.TabStop = False
        '
        'lblSoftwareRelaisModuleLeg04
        '
        resources.ApplyResources(Me.lblSoftwareRelaisModuleLeg04, "lblSoftwareRelaisModuleLeg04")
        Me.lblSoftwareRelaisModuleLeg04.Name = "lblSoftwareRelaisModuleLeg04"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModuleLeg04, CBool(resources.GetObject("lblSoftwareRelaisModuleLeg04.ShowHelp")))
        '
        'lblSoftwareRelaisModuleLeg03
        '
        resources.ApplyResources(Me.lblSoftwareRelaisModuleLeg03, "lblSoftwareRelaisModuleLeg03")
        Me.lblSoftwareRelaisModuleLeg03.Name = "lblSoftwareRelaisModuleLeg03"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModuleLeg03, CBool(resources.GetObject("lblSoftwareRelaisModuleLeg03.ShowHelp")))
        '
        'lblSerialRelaisModule04
        '
        Me.lblSerialRelaisModule04.BackColor = System.Drawing.Color.White
        Me.lblSerialRelaisModule04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialRelaisModule04, "lblSerialRelaisModule04")
        Me.lblSerialRelaisModule04.Name = "lblSerialRelaisModule04"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialRelaisModule04, CBool(resources.GetObject("lblSerialRelaisModule04.ShowHelp")))
        '
        'lblSerialRelaisModule03
        '
        Me.lblSerialRelaisModule03.BackColor = System.Drawing.Color.White
        Me.lblSerialRelaisModule03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialRelaisModule03, "lblSerialRelaisModule03")
        Me.lblSerialRelaisModule03.Name = "lblSerialRelaisModule03"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialRelaisModule03, CBool(resources.GetObject("lblSerialRelaisModule03.ShowHelp")))
        '
        'lblSoftwareRelaisModule04
        '
        Me.lblSoftwareRelaisModule04.BackColor = System.Drawing.Color.White
        Me.lblSoftwareRelaisModule04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareRelaisModule04, "lblSoftwareRelaisModule04")
        Me.lblSoftwareRelaisModule04.Name = "lblSoftwareRelaisModule04"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModule04, CBool(resources.GetObject("lblSoftwareRelaisModule04.ShowHelp")))
        '
        'lblSoftwareRelaisModule03
        '
        Me.lblSoftwareRelaisModule03.BackColor = System.Drawing.Color.White
        Me.lblSoftwareRelaisModule03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareRelaisModule03, "lblSoftwareRelaisModule03")
        Me.lblSoftwareRelaisModule03.Name = "lblSoftwareRelaisModule03"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModule03, CBool(resources.GetObject("lblSoftwareRelaisModule03.ShowHelp")))
        '
        'lblParameterFan
        '
        Me.lblParameterFan.BackColor = System.Drawing.Color.White
        Me.lblParameterFan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblParameterFan, "lblParameterFan")
        Me.lblParameterFan.Name = "lblParameterFan"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterFan, CBool(resources.GetObject("lblParameterFan.ShowHelp")))
        '
        'lblParameterFanHead
        '
        resources.ApplyResources(Me.lblParameterFanHead, "lblParameterFanHead")
        Me.lblParameterFanHead.Name = "lblParameterFanHead"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterFanHead, CBool(resources.GetObject("lblParameterFanHead.ShowHelp")))
        '
        'lblSoftwareRelaisModule02
        '
        Me.lblSoftwareRelaisModule02.BackColor = System.Drawing.Color.White
        Me.lblSoftwareRelaisModule02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareRelaisModule02, "lblSoftwareRelaisModule02")
        Me.lblSoftwareRelaisModule02.Name = "lblSoftwareRelaisModule02"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModule02, CBool(resources.GetObject("lblSoftwareRelaisModule02.ShowHelp")))
        '
        'lblParameterMainboard
        '
        Me.lblParameterMainboard.BackColor = System.Drawing.Color.White
        Me.lblParameterMainboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblParameterMainboard, "lblParameterMainboard")
        Me.lblParameterMainboard.Name = "lblParameterMainboard"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterMainboard, CBool(resources.GetObject("lblParameterMainboard.ShowHelp")))
        '
        'lblSerialRelaisModule02
        '
        Me.lblSerialRelaisModule02.BackColor = System.Drawing.Color.White
        Me.lblSerialRelaisModule02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialRelaisModule02, "lblSerialRelaisModule02")
        Me.lblSerialRelaisModule02.Name = "lblSerialRelaisModule02"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialRelaisModule02, CBool(resources.GetObject("lblSerialRelaisModule02.ShowHelp")))
        '
        'lblSoftwareDetectorLeg
        '
        resources.ApplyResources(Me.lblSoftwareDetectorLeg, "lblSoftwareDetectorLeg")
        Me.lblSoftwareDetectorLeg.Name = "lblSoftwareDetectorLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareDetectorLeg, CBool(resources.GetObject("lblSoftwareDetectorLeg.ShowHelp")))
        '
        'lblSoftwareRelaisModuleLeg02
        '
        resources.ApplyResources(Me.lblSoftwareRelaisModuleLeg02, "lblSoftwareRelaisModuleLeg02")
        Me.lblSoftwareRelaisModuleLeg02.Name = "lblSoftwareRelaisModuleLeg02"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModuleLeg02, CBool(resources.GetObject("lblSoftwareRelaisModuleLeg02.ShowHelp")))
        '
        'lblSoftwareMainboard
        '
        Me.lblSoftwareMainboard.BackColor = System.Drawing.Color.White
        Me.lblSoftwareMainboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareMainboard, "lblSoftwareMainboard")
        Me.lblSoftwareMainboard.Name = "lblSoftwareMainboard"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareMainboard, CBool(resources.GetObject("lblSoftwareMainboard.ShowHelp")))
        '
        'lblSoftwareRelaisModule01
        '
        Me.lblSoftwareRelaisModule01.BackColor = System.Drawing.Color.White
        Me.lblSoftwareRelaisModule01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareRelaisModule01, "lblSoftwareRelaisModule01")
        Me.lblSoftwareRelaisModule01.Name = "lblSoftwareRelaisModule01"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModule01, CBool(resources.GetObject("lblSoftwareRelaisModule01.ShowHelp")))
        '
        'lblParameterHead
        '
        resources.ApplyResources(Me.lblParameterHead, "lblParameterHead")
        Me.lblParameterHead.Name = "lblParameterHead"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterHead, CBool(resources.GetObject("lblParameterHead.ShowHelp")))
        '
        'lblSerialRelaisModule01
        '
        Me.lblSerialRelaisModule01.BackColor = System.Drawing.Color.White
        Me.lblSerialRelaisModule01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialRelaisModule01, "lblSerialRelaisModule01")
        Me.lblSerialRelaisModule01.Name = "lblSerialRelaisModule01"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialRelaisModule01, CBool(resources.GetObject("lblSerialRelaisModule01.ShowHelp")))
        '
        'lblSerialDetector
        '
        Me.lblSerialDetector.BackColor = System.Drawing.Color.White
        Me.lblSerialDetector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialDetector, "lblSerialDetector")
        Me.lblSerialDetector.Name = "lblSerialDetector"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialDetector, CBool(resources.GetObject("lblSerialDetector.ShowHelp")))
        '
        'lblSoftwareRelaisModuleLeg01
        '
        resources.ApplyResources(Me.lblSoftwareRelaisModuleLeg01, "lblSoftwareRelaisModuleLeg01")
        Me.lblSoftwareRelaisModuleLeg01.Name = "lblSoftwareRelaisModuleLeg01"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareRelaisModuleLeg01, CBool(resources.GetObject("lblSoftwareRelaisModuleLeg01.ShowHelp")))
        '
        'lblSoftwareMainboardLeg
        '
        resources.ApplyResources(Me.lblSoftwareMainboardLeg, "lblSoftwareMainboardLeg")
        Me.lblSoftwareMainboardLeg.Name = "lblSoftwareMainboardLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareMainboardLeg, CBool(resources.GetObject("lblSoftwareMainboardLeg.ShowHelp")))
        '
        'lblSoftwareAirflowModule
        '
        Me.lblSoftwareAirflowModule.BackColor = System.Drawing.Color.White
        Me.lblSoftwareAirflowModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareAirflowModule, "lblSoftwareAirflowModule")
        Me.lblSoftwareAirflowModule.Name = "lblSoftwareAirflowModule"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareAirflowModule, CBool(resources.GetObject("lblSoftwareAirflowModule.ShowHelp")))
        '
        'lblSerialMainboard
        '
        Me.lblSerialMainboard.BackColor = System.Drawing.Color.White
        Me.lblSerialMainboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialMainboard, "lblSerialMainboard")
        Me.lblSerialMainboard.Name = "lblSerialMainboard"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialMainboard, CBool(resources.GetObject("lblSerialMainboard.ShowHelp")))
        '
        'lblParameterAirflowModule
        '
        Me.lblParameterAirflowModule.BackColor = System.Drawing.Color.White
        Me.lblParameterAirflowModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblParameterAirflowModule, "lblParameterAirflowModule")
        Me.lblParameterAirflowModule.Name = "lblParameterAirflowModule"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterAirflowModule, CBool(resources.GetObject("lblParameterAirflowModule.ShowHelp")))
        '
        'lblParameterDetector
        '
        Me.lblParameterDetector.BackColor = System.Drawing.Color.White
        Me.lblParameterDetector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblParameterDetector, "lblParameterDetector")
        Me.lblParameterDetector.Name = "lblParameterDetector"
        Me.HelpProvider1.SetShowHelp(Me.lblParameterDetector, CBool(resources.GetObject("lblParameterDetector.ShowHelp")))
        '
        'lblSerialAirflowModule
        '
        Me.lblSerialAirflowModule.BackColor = System.Drawing.Color.White
        Me.lblSerialAirflowModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialAirflowModule, "lblSerialAirflowModule")
        Me.lblSerialAirflowModule.Name = "lblSerialAirflowModule"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialAirflowModule, CBool(resources.GetObject("lblSerialAirflowModule.ShowHelp")))
        '
        'lblSerialHead
        '
        resources.ApplyResources(Me.lblSerialHead, "lblSerialHead")
        Me.lblSerialHead.Name = "lblSerialHead"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialHead, CBool(resources.GetObject("lblSerialHead.ShowHelp")))
        '
        'lblSoftwareAirflowModuleLeg
        '
        resources.ApplyResources(Me.lblSoftwareAirflowModuleLeg, "lblSoftwareAirflowModuleLeg")
        Me.lblSoftwareAirflowModuleLeg.Name = "lblSoftwareAirflowModuleLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareAirflowModuleLeg, CBool(resources.GetObject("lblSoftwareAirflowModuleLeg.ShowHelp")))
        '
        'lblSoftwareDetector
        '
        Me.lblSoftwareDetector.BackColor = System.Drawing.Color.White
        Me.lblSoftwareDetector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareDetector, "lblSoftwareDetector")
        Me.lblSoftwareDetector.Name = "lblSoftwareDetector"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareDetector, CBool(resources.GetObject("lblSoftwareDetector.ShowHelp")))
        '
        'lblSoftwareHead
        '
        resources.ApplyResources(Me.lblSoftwareHead, "lblSoftwareHead")
        Me.lblSoftwareHead.Name = "lblSoftwareHead"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareHead, CBool(resources.GetObject("lblSoftwareHead.ShowHelp")))
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.fraSettingsAirflow)
        Me.TabPage4.Controls.Add(Me.fraSettings)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.HelpProvider1.SetShowHelp(Me.TabPage4, CBool(resources.GetObject("TabPage4.ShowHelp")))
        Me.TabPage4.Tag = "1"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'fraSettingsAirflow
        '
        Me.fraSettingsAirflow.Controls.Add(Me.fraAirflowSettingsWithoutPressureSensor)
        Me.fraSettingsAirflow.Controls.Add(Me.lblFanLevel)
        Me.fraSettingsAirflow.Controls.Add(Me.cboFanLevelUser)
        Me.fraSettingsAirflow.Controls.Add(Me.picAirflowInitActive)
        Me.fraSettingsAirflow.Controls.Add(Me.lblAirflowInitActive)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowStandard)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowCancel)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowSave)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowUser)
        Me.fraSettingsAirflow.Controls.Add(Me.lblFanLevelD)
        resources.ApplyResources(Me.fraSettingsAirflow, "fraSettingsAirflow")
        Me.fraSettingsAirflow.Name = "fraSettingsAirflow"
        Me.HelpProvider1.SetShowHelp(Me.fraSettingsAirflow, CBool(resources.GetObject("fraSettingsAirflow.ShowHelp")))
        Me.fraSettingsAirflow.TabStop = False
        '
        'fraAirflowSettingsWithoutPressureSensor
        '
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.numAirPressureUser)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblAirPressureU)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblAirPressure)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblAirPressureD)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.numGeoHeightUser)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblGeoHeightU)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblGeoHeight)
        Me.fraAirflowSettingsWithoutPressureSensor.Controls.Add(Me.lblGeoHeightD)
        resources.ApplyResources(Me.fraAirflowSettingsWithoutPressureSensor, "fraAirflowSettingsWithoutPressureSensor")
        Me.fraAirflowSettingsWithoutPressureSensor.Name = "fraAirflowSettingsWithoutPressureSensor"
        Me.HelpProvider1.SetShowHelp(Me.fraAirflowSettingsWithoutPressureSensor, CBool(resources.GetObject("fraAirflowSettingsWithoutPressureSensor.ShowHelp")))
        '
        'numAirPressureUser
        '
        resources.ApplyResources(Me.numAirPressureUser, "numAirPressureUser")
        Me.numAirPressureUser.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.numAirPressureUser.Minimum = New Decimal(New Integer() {700, 0, 0, 0})
        Me.numAirPressureUser.Name = "numAirPressureUser"
        Me.HelpProvider1.SetShowHelp(Me.numAirPressureUser, CBool(resources.GetObject("numAirPressureUser.ShowHelp")))
        Me.numAirPressureUser.Value = New Decimal(New Integer() {700, 0, 0, 0})
        '
        'lblAirPressureU
        '
        resources.ApplyResources(Me.lblAirPressureU, "lblAirPressureU")
        Me.lblAirPressureU.Name = "lblAirPressureU"
        Me.HelpProvider1.SetShowHelp(Me.lblAirPressureU, CBool(resources.GetObject("lblAirPressureU.ShowHelp")))
        '
        'lblAirPressure
        '
        Me.lblAirPressure.BackColor = System.Drawing.Color.White
        Me.lblAirPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAirPressure, "lblAirPressure")
        Me.lblAirPressure.Name = "lblAirPressure"
        Me.HelpProvider1.SetShowHelp(Me.lblAirPressure, CBool(resources.GetObject("lblAirPressure.ShowHelp")))
        '
        'lblAirPressureD
        '
        resources.ApplyResources(Me.lblAirPressureD, "lblAirPressureD")
        Me.lblAirPressureD.Name = "lblAirPressureD"
        Me.HelpProvider1.SetShowHelp(Me.lblAirPressureD, CBool(resources.GetObject("lblAirPressureD.ShowHelp")))
        '
        'numGeoHeightUser
        '
        resources.ApplyResources(Me.numGeoHeightUser, "numGeoHeightUser")
        Me.numGeoHeightUser.Maximum = New Decimal(New Integer() {9000, 0, 0, 0})
        Me.numGeoHeightUser.Name = "numGeoHeightUser"
        Me.HelpProvider1.SetShowHelp(Me.numGeoHeightUser, CBool(resources.GetObject("numGeoHeightUser.ShowHelp")))
        '
        'lblGeoHeightU
        '
        resources.ApplyResources(Me.lblGeoHeightU, "lblGeoHeightU")
        Me.lblGeoHeightU.Name = "lblGeoHeightU"
        Me.HelpProvider1.SetShowHelp(Me.lblGeoHeightU, CBool(resources.GetObject("lblGeoHeightU.ShowHelp")))
        '
        'lblGeoHeight
        '
        Me.lblGeoHeight.BackColor = System.Drawing.Color.White
        Me.lblGeoHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblGeoHeight, "lblGeoHeight")
        Me.lblGeoHeight.Name = "lblGeoHeight"
        Me.HelpProvider1.SetShowHelp(Me.lblGeoHeight, CBool(resources.GetObject("lblGeoHeight.ShowHelp")))
        '
        'lblGeoHeightD
        '
        resources.ApplyResources(Me.lblGeoHeightD, "lblGeoHeightD")
        Me.lblGeoHeightD.Name = "lblGeoHeightD"
        Me.HelpProvider1.SetShowHelp(Me.lblGeoHeightD, CBool(resources.GetObject("lblGeoHeightD.ShowHelp")))
        '
        'lblFanLevel
        '
        Me.lblFanLevel.BackColor = System.Drawing.Color.White
        Me.lblFanLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblFanLevel, "lblFanLevel")
        Me.lblFanLevel.Name = "lblFanLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblFanLevel, CBool(resources.GetObject("lblFanLevel.ShowHelp")))
        '
        'cboFanLevelUser
        '
        Me.cboFanLevelUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFanLevelUser.FormattingEnabled = True
        resources.ApplyResources(Me.cboFanLevelUser, "cboFanLevelUser")
        Me.cboFanLevelUser.Name = "cboFanLevelUser"
        Me.HelpProvider1.SetShowHelp(Me.cboFanLevelUser, CBool(resources.GetObject("cboFanLevelUser.ShowHelp")))
        '
        'picAirflowInitActive
        '
        Me.picAirflowInitActive.BackColor = System.Drawing.Color.White
        Me.picAirflowInitActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picAirflowInitActive, "picAirflowInitActive")
        Me.picAirflowInitActive.Name = "picAirflowInitActive"
        Me.HelpProvider1.SetShowHelp(Me.picAirflowInitActive, CBool(resources.GetObject("picAirflowInitActive.ShowHelp")))
        Me.picAirflowInitActive.TabStop = False
        '
        'lblAirflowInitActive
        '
        resources.ApplyResources(Me.lblAirflowInitActive, "lblAirflowInitActive")
        Me.lblAirflowInitActive.Name = "lblAirflowInitActive"
        Me.HelpProvider1.SetShowHelp(Me.lblAirflowInitActive, CBool(resources.GetObject("lblAirflowInitActive.ShowHelp")))
        '
        'btnSettingsAirflowStandard
        '
        resources.ApplyResources(Me.btnSettingsAirflowStandard, "btnSettingsAirflowStandard")
        Me.btnSettingsAirflowStandard.Name = "btnSettingsAirflowStandard"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsAirflowStandard, CBool(resources.GetObject("btnSettingsAirflowStandard.ShowHelp")))
        Me.btnSettingsAirflowStandard.UseVisualStyleBackColor = True
        '
        'btnSettingsAirflowCancel
        '
        resources.ApplyResources(Me.btnSettingsAirflowCancel, "btnSettingsAirflowCancel")
        Me.btnSettingsAirflowCancel.Name = "btnSettingsAirflowCancel"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsAirflowCancel, CBool(resources.GetObject("btnSettingsAirflowCancel.ShowHelp")))
        Me.btnSettingsAirflowCancel.UseVisualStyleBackColor = True
        '
        'btnSettingsAirflowSave
        '
        resources.ApplyResources(Me.btnSettingsAirflowSave, "btnSettingsAirflowSave")
        Me.btnSettingsAirflowSave.Name = "btnSettingsAirflowSave"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsAirflowSave, CBool(resources.GetObject("btnSettingsAirflowSave.ShowHelp")))
        Me.btnSettingsAirflowSave.UseVisualStyleBackColor = True
        '
        'btnSettingsAirflowUser
        '
        resources.ApplyResources(Me.btnSettingsAirflowUser, "btnSettingsAirflowUser")
        Me.btnSettingsAirflowUser.Name = "btnSettingsAirflowUser"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsAirflowUser, CBool(resources.GetObject("btnSettingsAirflowUser.ShowHelp")))
        Me.btnSettingsAirflowUser.UseVisualStyleBackColor = True
        '
        'lblFanLevelD
        '
        resources.ApplyResources(Me.lblFanLevelD, "lblFanLevelD")
        Me.lblFanLevelD.Name = "lblFanLevelD"
        Me.HelpProvider1.SetShowHelp(Me.lblFanLevelD, CBool(resources.GetObject("lblFanLevelD.ShowHelp")))
        '
        'fraSettings
        '
        Me.fraSettings.Controls.Add(Me.fraPatternDetectionPerm)
        Me.fraSettings.Controls.Add(Me.fraPatternDetection)
        Me.fraSettings.Controls.Add(Me.fraPatternRelayModule)
        Me.fraSettings.Controls.Add(Me.fraFaultLatch)
        Me.fraSettings.Controls.Add(Me.fraFaultDelay)
        Me.fraSettings.Controls.Add(Me.fraLogicSens)
        Me.fraSettings.Controls.Add(Me.fraAirflowThreshold)
        Me.fraSettings.Controls.Add(Me.fraDynamicAirflow)
        Me.fraSettings.Controls.Add(Me.fraAnalysisLevel)
        Me.fraSettings.Controls.Add(Me.btnSettingsStandard)
        Me.fraSettings.Controls.Add(Me.btnSettingsCancel)
        Me.fraSettings.Controls.Add(Me.btnSettingsSave)
        Me.fraSettings.Controls.Add(Me.btnSettingsUser)
        Me.fraSettings.Controls.Add(Me.numAlarmDelayUser)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelayU)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelay)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelayD)
        Me.fraSettings.Controls.Add(Me.cboSensitivityUser)
        Me.fraSettings.Controls.Add(Me.lblSensitivityU)
        Me.fraSettings.Controls.Add(Me.lblSensitivity)
        Me.fraSettings.Controls.Add(Me.lblSensitivityD)
        resources.ApplyResources(Me.fraSettings, "fraSettings")
        Me.fraSettings.Name = "fraSettings"
        Me.HelpProvider1.SetShowHelp(Me.fraSettings, CBool(resources.GetObject("fraSettings.ShowHelp")))
        Me.fraSettings.TabStop = False
        '
        'fraPatternDetectionPerm
        '
        Me.fraPatternDetectionPerm.Controls.Add(Me.lblPatternDetectionPermD)
        Me.fraPatternDetectionPerm.Controls.Add(Me.chkPatternDetectionPerm)
        Me.fraPatternDetectionPerm.Controls.Add(Me.chkPatternDetectionPermUser)
        resources.ApplyResources(Me.fraPatternDetectionPerm, "fraPatternDetectionPerm")
        Me.fraPatternDetectionPerm.Name = "fraPatternDetectionPerm"
        Me.HelpProvider1.SetShowHelp(Me.fraPatternDetectionPerm, CBool(resources.GetObject("fraPatternDetectionPerm.ShowHelp")))
        '
        'lblPatternDetectionPermD
        '
        resources.ApplyResources(Me.lblPatternDetectionPermD, "lblPatternDetectionPermD")
        Me.lblPatternDetectionPermD.Name = "lblPatternDetectionPermD"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternDetectionPermD, CBool(resources.GetObject("lblPatternDetectionPermD.ShowHelp")))
        '
        'chkPatternDetectionPerm
        '
        resources.ApplyResources(Me.chkPatternDetectionPerm, "chkPatternDetectionPerm")
        Me.chkPatternDetectionPerm.Name = "chkPatternDetectionPerm"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternDetectionPerm, CBool(resources.GetObject("chkPatternDetectionPerm.ShowHelp")))
        Me.chkPatternDetectionPerm.UseVisualStyleBackColor = True
        '
        'chkPatternDetectionPermUser
        '
        resources.ApplyResources(Me.chkPatternDetectionPermUser, "chkPatternDetectionPermUser")
        Me.chkPatternDetectionPermUser.Name = "chkPatternDetectionPermUser"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternDetectionPermUser, CBool(resources.GetObject("chkPatternDetectionPermUser.ShowHelp")))
        Me.chkPatternDetectionPermUser.UseVisualStyleBackColor = True
        '
        'fraPatternDetection
        '
        Me.fraPatternDetection.Controls.Add(Me.lblPatternDetectionD)
        Me.fraPatternDetection.Controls.Add(Me.chkPatternDetection)
        Me.fraPatternDetection.Controls.Add(Me.chkPatternDetectionUser)
        resources.ApplyResources(Me.fraPatternDetection, "fraPatternDetection")
        Me.fraPatternDetection.Name = "fraPatternDetection"
        Me.HelpProvider1.SetShowHelp(Me.fraPatternDetection, CBool(resources.GetObject("fraPatternDetection.ShowHelp")))
        '
        'lblPatternDetectionD
        '
        resources.ApplyResources(Me.lblPatternDetectionD, "lblPatternDetectionD")
        Me.lblPatternDetectionD.Name = "lblPatternDetectionD"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternDetectionD, CBool(resources.GetObject("lblPatternDetectionD.ShowHelp")))
        '
        'chkPatternDetection
        '
        resources.ApplyResources(Me.chkPatternDetection, "chkPatternDetection")
        Me.chkPatternDetection.Name = "chkPatternDetection"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternDetection, CBool(resources.GetObject("chkPatternDetection.ShowHelp")))
        Me.chkPatternDetection.UseVisualStyleBackColor = True
        '
        'chkPatternDetectionUser
        '
        resources.ApplyResources(Me.chkPatternDetectionUser, "chkPatternDetectionUser")
        Me.chkPatternDetectionUser.Name = "chkPatternDetectionUser"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternDetectionUser, CBool(resources.GetObject("chkPatternDetectionUser.ShowHelp")))
        Me.chkPatternDetectionUser.UseVisualStyleBackColor = True
        '
        'fraPatternRelayModule
        '
        Me.fraPatternRelayModule.Controls.Add(Me.lblPatternRelayModulD)
        Me.fraPatternRelayModule.Controls.Add(Me.chkPatternRelayModul)
        Me.fraPatternRelayModule.Controls.Add(Me.chkPatternRelayModulUser)
        resources.ApplyResources(Me.fraPatternRelayModule, "fraPatternRelayModule")
        Me.fraPatternRelayModule.Name = "fraPatternRelayModule"
        Me.HelpProvider1.SetShowHelp(Me.fraPatternRelayModule, CBool(resources.GetObject("fraPatternRelayModule.ShowHelp")))
        '
        'lblPatternRelayModulD
        '
        resources.ApplyResources(Me.lblPatternRelayModulD, "lblPatternRelayModulD")
        Me.lblPatternRelayModulD.Name = "lblPatternRelayModulD"
        Me.HelpProvider1.SetShowHelp(Me.lblPatternRelayModulD, CBool(resources.GetObject("lblPatternRelayModulD.ShowHelp")))
        '
        'chkPatternRelayModul
        '
        resources.ApplyResources(Me.chkPatternRelayModul, "chkPatternRelayModul")
        Me.chkPatternRelayModul.Name = "chkPatternRelayModul"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternRelayModul, CBool(resources.GetObject("chkPatternRelayModul.ShowHelp")))
        Me.chkPatternRelayModul.UseVisualStyleBackColor = True
        '
        'chkPatternRelayModulUser
        '
        resources.ApplyResources(Me.chkPatternRelayModulUser, "chkPatternRelayModulUser")
        Me.chkPatternRelayModulUser.Name = "chkPatternRelayModulUser"
        Me.HelpProvider1.SetShowHelp(Me.chkPatternRelayModulUser, CBool(resources.GetObject("chkPatternRelayModulUser.ShowHelp")))
        Me.chkPatternRelayModulUser.UseVisualStyleBackColor = True
        '
        'fraFaultLatch
        '
        Me.fraFaultLatch.Controls.Add(Me.lblFaultLatchD)
        Me.fraFaultLatch.Controls.Add(Me.chkFaultLatch)
        Me.fraFaultLatch.Controls.Add(Me.chkFaultLatchUser)
        resources.ApplyResources(Me.fraFaultLatch, "fraFaultLatch")
        Me.fraFaultLatch.Name = "fraFaultLatch"
        Me.HelpProvider1.SetShowHelp(Me.fraFaultLatch, CBool(resources.GetObject("fraFaultLatch.ShowHelp")))
        '
        'lblFaultLatchD
        '
        resources.ApplyResources(Me.lblFaultLatchD, "lblFaultLatchD")
        Me.lblFaultLatchD.Name = "lblFaultLatchD"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultLatchD, CBool(resources.GetObject("lblFaultLatchD.ShowHelp")))
        '
        'chkFaultLatch
        '
        resources.ApplyResources(Me.chkFaultLatch, "chkFaultLatch")
        Me.chkFaultLatch.Name = "chkFaultLatch"
        Me.HelpProvider1.SetShowHelp(Me.chkFaultLatch, CBool(resources.GetObject("chkFaultLatch.ShowHelp")))
        Me.chkFaultLatch.UseVisualStyleBackColor = True
        '
        'chkFaultLatchUser
        '
        resources.ApplyResources(Me.chkFaultLatchUser, "chkFaultLatchUser")
        Me.chkFaultLatchUser.Name = "chkFaultLatchUser"
        Me.HelpProvider1.SetShowHelp(Me.chkFaultLatchUser, CBool(resources.GetObject("chkFaultLatchUser.ShowHelp")))
        Me.chkFaultLatchUser.UseVisualStyleBackColor = True
        '
        'fraFaultDelay
        '
        Me.fraFaultDelay.Controls.Add(Me.lblFaultDelaySeconds)
        Me.fraFaultDelay.Controls.Add(Me.lblFaultDelayD)
        Me.fraFaultDelay.Controls.Add(Me.lblFaultDelayMinutes)
        Me.fraFaultDelay.Controls.Add(Me.lblFaultDelayMinutesU)
        Me.fraFaultDelay.Controls.Add(Me.numFaultDelayMinutesUser)
        Me.fraFaultDelay.Controls.Add(Me.lblFaultDelaySecondsU)
        Me.fraFaultDelay.Controls.Add(Me.numFaultDelaySecondsUser)
        resources.ApplyResources(Me.fraFaultDelay, "fraFaultDelay")
        Me.fraFaultDelay.Name = "fraFaultDelay"
        Me.HelpProvider1.SetShowHelp(Me.fraFaultDelay, CBool(resources.GetObject("fraFaultDelay.ShowHelp")))
        '
        'lblFaultDelaySeconds
        '
        Me.lblFaultDelaySeconds.BackColor = System.Drawing.Color.White
        Me.lblFaultDelaySeconds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblFaultDelaySeconds, "lblFaultDelaySeconds")
        Me.lblFaultDelaySeconds.Name = "lblFaultDelaySeconds"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultDelaySeconds, CBool(resources.GetObject("lblFaultDelaySeconds.ShowHelp")))
        '
        'lblFaultDelayD
        '
        resources.ApplyResources(Me.lblFaultDelayD, "lblFaultDelayD")
        Me.lblFaultDelayD.Name = "lblFaultDelayD"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultDelayD, CBool(resources.GetObject("lblFaultDelayD.ShowHelp")))
        '
        'lblFaultDelayMinutes
        '
        Me.lblFaultDelayMinutes.BackColor = System.Drawing.Color.White
        Me.lblFaultDelayMinutes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblFaultDelayMinutes, "lblFaultDelayMinutes")
        Me.lblFaultDelayMinutes.Name = "lblFaultDelayMinutes"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultDelayMinutes, CBool(resources.GetObject("lblFaultDelayMinutes.ShowHelp")))
        '
        'lblFaultDelayMinutesU
        '
        resources.ApplyResources(Me.lblFaultDelayMinutesU, "lblFaultDelayMinutesU")
        Me.lblFaultDelayMinutesU.Name = "lblFaultDelayMinutesU"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultDelayMinutesU, CBool(resources.GetObject("lblFaultDelayMinutesU.ShowHelp")))
        '
        'numFaultDelayMinutesUser
        '
        resources.ApplyResources(Me.numFaultDelayMinutesUser, "numFaultDelayMinutesUser")
        Me.numFaultDelayMinutesUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numFaultDelayMinutesUser.Name = "numFaultDelayMinutesUser"
        Me.HelpProvider1.SetShowHelp(Me.numFaultDelayMinutesUser, CBool(resources.GetObject("numFaultDelayMinutesUser.ShowHelp")))
        '
        'lblFaultDelaySecondsU
        '
        resources.ApplyResources(Me.lblFaultDelaySecondsU, "lblFaultDelaySecondsU")
        Me.lblFaultDelaySecondsU.Name = "lblFaultDelaySecondsU"
        Me.HelpProvider1.SetShowHelp(Me.lblFaultDelaySecondsU, CBool(resources.GetObject("lblFaultDelaySecondsU.ShowHelp")))
        '
        'numFaultDelaySecondsUser
        '
        resources.ApplyResources(Me.numFaultDelaySecondsUser, "numFaultDelaySecondsUser")
        Me.numFaultDelaySecondsUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numFaultDelaySecondsUser.Name = "numFaultDelaySecondsUser"
        Me.HelpProvider1.SetShowHelp(Me.numFaultDelaySecondsUser, CBool(resources.GetObject("numFaultDelaySecondsUser.ShowHelp")))
        '
        'fraLogicSens
        '
        Me.fraLogicSens.Controls.Add(Me.lblLogicSensD)
        Me.fraLogicSens.Controls.Add(Me.chkLogicSens)
        Me.fraLogicSens.Controls.Add(Me.chkLogicSensUser)
        resources.ApplyResources(Me.fraLogicSens, "fraLogicSens")
        Me.fraLogicSens.Name = "fraLogicSens"
        Me.HelpProvider1.SetShowHelp(Me.fraLogicSens, CBool(resources.GetObject("fraLogicSens.ShowHelp")))
        '
        'lblLogicSensD
        '
        resources.ApplyResources(Me.lblLogicSensD, "lblLogicSensD")
        Me.lblLogicSensD.Name = "lblLogicSensD"
        Me.HelpProvider1.SetShowHelp(Me.lblLogicSensD, CBool(resources.GetObject("lblLogicSensD.ShowHelp")))
        '
        'chkLogicSens
        '
        resources.ApplyResources(Me.chkLogicSens, "chkLogicSens")
        Me.chkLogicSens.Name = "chkLogicSens"
        Me.HelpProvider1.SetShowHelp(Me.chkLogicSens, CBool(resources.GetObject("chkLogicSens.ShowHelp")))
        Me.chkLogicSens.UseVisualStyleBackColor = True
        '
        'chkLogicSensUser
        '
        resources.ApplyResources(Me.chkLogicSensUser, "chkLogicSensUser")
        Me.chkLogicSensUser.Name = "chkLogicSensUser"
        Me.HelpProvider1.SetShowHelp(Me.chkLogicSensUser, CBool(resources.GetObject("chkLogicSensUser.ShowHelp")))
        Me.chkLogicSensUser.UseVisualStyleBackColor = True
        '
        'fraAirflowThreshold
        '
        Me.fraAirflowThreshold.Controls.Add(Me.numAirflowThresholdUser)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThresholdD)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThreshold)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThresholdU)
        resources.ApplyResources(Me.fraAirflowThreshold, "fraAirflowThreshold")
        Me.fraAirflowThreshold.Name = "fraAirflowThreshold"
        Me.HelpProvider1.SetShowHelp(Me.fraAirflowThreshold, CBool(resources.GetObject("fraAirflowThreshold.ShowHelp")))
        '
        'numAirflowThresholdUser
        '
        resources.ApplyResources(Me.numAirflowThresholdUser, "numAirflowThresholdUser")
        Me.numAirflowThresholdUser.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numAirflowThresholdUser.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAirflowThresholdUser.Name = "numAirflowThresholdUser"
        Me.HelpProvider1.SetShowHelp(Me.numAirflowThresholdUser, CBool(resources.GetObject("numAirflowThresholdUser.ShowHelp")))
        Me.numAirflowThresholdUser.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblAirflowThresholdD
        '
        resources.ApplyResources(Me.lblAirflowThresholdD, "lblAirflowThresholdD")
        Me.lblAirflowThresholdD.Name = "lblAirflowThresholdD"
        Me.HelpProvider1.SetShowHelp(Me.lblAirflowThresholdD, CBool(resources.GetObject("lblAirflowThresholdD.ShowHelp")))
        '
        'lblAirflowThreshold
        '
        Me.lblAirflowThreshold.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAirflowThreshold, "lblAirflowThreshold")
        Me.lblAirflowThreshold.Name = "lblAirflowThreshold"
        Me.HelpProvider1.SetShowHelp(Me.lblAirflowThreshold, CBool(resources.GetObject("lblAirflowThreshold.ShowHelp")))
        '
        'lblAirflowThresholdU
        '
        resources.ApplyResources(Me.lblAirflowThresholdU, "lblAirflowThresholdU")
        Me.lblAirflowThresholdU.Name = "lblAirflowThresholdU"
        Me.HelpProvider1.SetShowHelp(Me.lblAirflowThresholdU, CBool(resources.GetObject("lblAirflowThresholdU.ShowHelp")))
        '
        'fraDynamicAirflow
        '
        Me.fraDynamicAirflow.Controls.Add(Me.lblDynamicAirflowD)
        Me.fraDynamicAirflow.Controls.Add(Me.chkDynamicAirflow)
        Me.fraDynamicAirflow.Controls.Add(Me.chkDynamicAirflowUser)
        resources.ApplyResources(Me.fraDynamicAirflow, "fraDynamicAirflow")
        Me.fraDynamicAirflow.Name = "fraDynamicAirflow"
        Me.HelpProvider1.SetShowHelp(Me.fraDynamicAirflow, CBool(resources.GetObject("fraDynamicAirflow.ShowHelp")))
        '
        'lblDynamicAirflowD
        '
        resources.ApplyResources(Me.lblDynamicAirflowD, "lblDynamicAirflowD")
        Me.lblDynamicAirflowD.Name = "lblDynamicAirflowD"
        Me.HelpProvider1.SetShowHelp(Me.lblDynamicAirflowD, CBool(resources.GetObject("lblDynamicAirflowD.ShowHelp")))
        '
        'chkDynamicAirflow
        '
        resources.ApplyResources(Me.chkDynamicAirflow, "chkDynamicAirflow")
        Me.chkDynamicAirflow.Name = "chkDynamicAirflow"
        Me.HelpProvider1.SetShowHelp(Me.chkDynamicAirflow, CBool(resources.GetObject("chkDynamicAirflow.ShowHelp")))
        Me.chkDynamicAirflow.UseVisualStyleBackColor = True
        '
        'chkDynamicAirflowUser
        '
        resources.ApplyResources(Me.chkDynamicAirflowUser, "chkDynamicAirflowUser")
        Me.chkDynamicAirflowUser.Name = "chkDynamicAirflowUser"
        Me.HelpProvider1.SetShowHelp(Me.chkDynamicAirflowUser, CBool(resources.GetObject("chkDynamicAirflowUser.ShowHelp")))
        Me.chkDynamicAirflowUser.UseVisualStyleBackColor = True
        '
        'fraAnalysisLevel
        '
        Me.fraAnalysisLevel.Controls.Add(Me.numAnalysisLevelUser)
        Me.fraAnalysisLevel.Controls.Add(Me.lblAnalysisLevelD)
        Me.fraAnalysisLevel.Controls.Add(Me.lblAnalysisLevel)
        Me.fraAnalysisLevel.Controls.Add(Me.lblAnalysisLevelU)
        resources.ApplyResources(Me.fraAnalysisLevel, "fraAnalysisLevel")
        Me.fraAnalysisLevel.Name = "fraAnalysisLevel"
        Me.HelpProvider1.SetShowHelp(Me.fraAnalysisLevel, CBool(resources.GetObject("fraAnalysisLevel.ShowHelp")))
        '
        'numAnalysisLevelUser
        '
        resources.ApplyResources(Me.numAnalysisLevelUser, "numAnalysisLevelUser")
        Me.numAnalysisLevelUser.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numAnalysisLevelUser.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAnalysisLevelUser.Name = "numAnalysisLevelUser"
        Me.HelpProvider1.SetShowHelp(Me.numAnalysisLevelUser, CBool(resources.GetObject("numAnalysisLevelUser.ShowHelp")))
        Me.numAnalysisLevelUser.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblAnalysisLevelD
        '
        resources.ApplyResources(Me.lblAnalysisLevelD, "lblAnalysisLevelD")
        Me.lblAnalysisLevelD.Name = "lblAnalysisLevelD"
        Me.HelpProvider1.SetShowHelp(Me.lblAnalysisLevelD, CBool(resources.GetObject("lblAnalysisLevelD.ShowHelp")))
        '
        'lblAnalysisLevel
        '
        Me.lblAnalysisLevel.BackColor = System.Drawing.Color.White
        Me.lblAnalysisLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAnalysisLevel, "lblAnalysisLevel")
        Me.lblAnalysisLevel.Name = "lblAnalysisLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblAnalysisLevel, CBool(resources.GetObject("lblAnalysisLevel.ShowHelp")))
        '
        'lblAnalysisLevelU
        '
        resources.ApplyResources(Me.lblAnalysisLevelU, "lblAnalysisLevelU")
        Me.lblAnalysisLevelU.Name = "lblAnalysisLevelU"
        Me.HelpProvider1.SetShowHelp(Me.lblAnalysisLevelU, CBool(resources.GetObject("lblAnalysisLevelU.ShowHelp")))
        '
        'btnSettingsStandard
        '
        resources.ApplyResources(Me.btnSettingsStandard, "btnSettingsStandard")
        Me.btnSettingsStandard.Name = "btnSettingsStandard"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsStandard, CBool(resources.GetObject("btnSettingsStandard.ShowHelp")))
        Me.btnSettingsStandard.UseVisualStyleBackColor = True
        '
        'btnSettingsCancel
        '
        resources.ApplyResources(Me.btnSettingsCancel, "btnSettingsCancel")
        Me.btnSettingsCancel.Name = "btnSettingsCancel"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsCancel, CBool(resources.GetObject("btnSettingsCancel.ShowHelp")))
        Me.btnSettingsCancel.UseVisualStyleBackColor = True
        '
        'btnSettingsSave
        '
        resources.ApplyResources(Me.btnSettingsSave, "btnSettingsSave")
        Me.btnSettingsSave.Name = "btnSettingsSave"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsSave, CBool(resources.GetObject("btnSettingsSave.ShowHelp")))
        Me.btnSettingsSave.UseVisualStyleBackColor = True
        '
        'btnSettingsUser
        '
        resources.ApplyResources(Me.btnSettingsUser, "btnSettingsUser")
        Me.btnSettingsUser.Name = "btnSettingsUser"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsUser, CBool(resources.GetObject("btnSettingsUser.ShowHelp")))
        Me.btnSettingsUser.UseVisualStyleBackColor = True
        '
        'numAlarmDelayUser
        '
        resources.ApplyResources(Me.numAlarmDelayUser, "numAlarmDelayUser")
        Me.numAlarmDelayUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numAlarmDelayUser.Name = "numAlarmDelayUser"
        Me.HelpProvider1.SetShowHelp(Me.numAlarmDelayUser, CBool(resources.GetObject("numAlarmDelayUser.ShowHelp")))
        '
        'lblAlarmDelayU
        '
        resources.ApplyResources(Me.lblAlarmDelayU, "lblAlarmDelayU")
        Me.lblAlarmDelayU.Name = "lblAlarmDelayU"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmDelayU, CBool(resources.GetObject("lblAlarmDelayU.ShowHelp")))
        '
        'lblAlarmDelay
        '
        Me.lblAlarmDelay.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblAlarmDelay, "lblAlarmDelay")
        Me.lblAlarmDelay.Name = "lblAlarmDelay"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmDelay, CBool(resources.GetObject("lblAlarmDelay.ShowHelp")))
        '
        'lblAlarmDelayD
        '
        resources.ApplyResources(Me.lblAlarmDelayD, "lblAlarmDelayD")
        Me.lblAlarmDelayD.Name = "lblAlarmDelayD"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmDelayD, CBool(resources.GetObject("lblAlarmDelayD.ShowHelp")))
        '
        'cboSensitivityUser
        '
        Me.cboSensitivityUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivityUser.FormattingEnabled = True
        resources.ApplyResources(Me.cboSensitivityUser, "cboSensitivityUser")
        Me.cboSensitivityUser.Name = "cboSensitivityUser"
        Me.HelpProvider1.SetShowHelp(Me.cboSensitivityUser, CBool(resources.GetObject("cboSensitivityUser.ShowHelp")))
        '
        'lblSensitivityU
        '
        resources.ApplyResources(Me.lblSensitivityU, "lblSensitivityU")
        Me.lblSensitivityU.Name = "lblSensitivityU"
        Me.HelpProvider1.SetShowHelp(Me.lblSensitivityU, CBool(resources.GetObject("lblSensitivityU.ShowHelp")))
        '
        'lblSensitivity
        '
        Me.lblSensitivity.BackColor = System.Drawing.Color.White
        Me.lblSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSensitivity, "lblSensitivity")
        Me.lblSensitivity.Name = "lblSensitivity"
        Me.HelpProvider1.SetShowHelp(Me.lblSensitivity, CBool(resources.GetObject("lblSensitivity.ShowHelp")))
        '
        'lblSensitivityD
        '
        resources.ApplyResources(Me.lblSensitivityD, "lblSensitivityD")
        Me.lblSensitivityD.Name = "lblSensitivityD"
        Me.HelpProvider1.SetShowHelp(Me.lblSensitivityD, CBool(resources.GetObject("lblSensitivityD.ShowHelp")))
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.fraRelaysModule1)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.HelpProvider1.SetShowHelp(Me.TabPage5, CBool(resources.GetObject("TabPage5.ShowHelp")))
        Me.TabPage5.Tag = "1"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'fraRelaysModule1
        '
        Me.fraRelaysModule1.Controls.Add(Me.CheckBox3)
        Me.fraRelaysModule1.Controls.Add(Me.CheckBox2)
        Me.fraRelaysModule1.Controls.Add(Me.CheckBox1)
        Me.fraRelaysModule1.Controls.Add(Me.btnSettingsRelays1Standard)
        Me.fraRelaysModule1.Controls.Add(Me.btnSettingsRelays1Cancel)
        Me.fraRelaysModule1.Controls.Add(Me.btnSettingsRelays1Save)
        Me.fraRelaysModule1.Controls.Add(Me.btnSettingsRelays1User)
        Me.fraRelaysModule1.Controls.Add(Me.cboRelay1_Event04)
        Me.fraRelaysModule1.Controls.Add(Me.cboRelay1_Event03)
        Me.fraRelaysModule1.Controls.Add(Me.cboRelay1_Event02)
        Me.fraRelaysModule1.Controls.Add(Me.cboRelay1_Event01)
        Me.fraRelaysModule1.Controls.Add(Me.chkRelay1_4Normally)
        Me.fraRelaysModule1.Controls.Add(Me.chkRelay1_3Normally)
        Me.fraRelaysModule1.Controls.Add(Me.chkRelay1_2Normally)
        Me.fraRelaysModule1.Controls.Add(Me.chkRelay1_1Normally)
        Me.fraRelaysModule1.Controls.Add(Me.picRelay1_4Active)
        Me.fraRelaysModule1.Controls.Add(Me.picRelay1_3Active)
        Me.fraRelaysModule1.Controls.Add(Me.picRelay1_2Active)
        Me.fraRelaysModule1.Controls.Add(Me.picRelay1_1Active)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Legend)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_4)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_3)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_2)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_1)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Active)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Normally)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Event04)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Event03)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Event02)
        Me.fraRelaysModule1.Controls.Add(Me.lblRelay1_Event01)
        resources.ApplyResources(Me.fraRelaysModule1, "fraRelaysModule1")
        Me.fraRelaysModule1.Name = "fraRelaysModule1"
        Me.HelpProvider1.SetShowHelp(Me.fraRelaysModule1, CBool(resources.GetObject("fraRelaysModule1.ShowHelp")))
        Me.fraRelaysModule1.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox3, CBool(resources.GetObject("CheckBox3.ShowHelp")))
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox2, CBool(resources.GetObject("CheckBox2.ShowHelp")))
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox1, CBool(resources.GetObject("CheckBox1.ShowHelp")))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btnSettingsRelays1Standard
        '
        resources.ApplyResources(Me.btnSettingsRelays1Standard, "btnSettingsRelays1Standard")
        Me.btnSettingsRelays1Standard.Name = "btnSettingsRelays1Standard"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsRelays1Standard, CBool(resources.GetObject("btnSettingsRelays1Standard.ShowHelp")))
        Me.btnSettingsRelays1Standard.UseVisualStyleBackColor = True
        '
        'btnSettingsRelays1Cancel
        '
        resources.ApplyResources(Me.btnSettingsRelays1Cancel, "btnSettingsRelays1Cancel")
        Me.btnSettingsRelays1Cancel.Name = "btnSettingsRelays1Cancel"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsRelays1Cancel, CBool(resources.GetObject("btnSettingsRelays1Cancel.ShowHelp")))
        Me.btnSettingsRelays1Cancel.UseVisualStyleBackColor = True
        '
        'btnSettingsRelays1Save
        '
        resources.ApplyResources(Me.btnSettingsRelays1Save, "btnSettingsRelays1Save")
        Me.btnSettingsRelays1Save.Name = "btnSettingsRelays1Save"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsRelays1Save, CBool(resources.GetObject("btnSettingsRelays1Save.ShowHelp")))
        Me.btnSettingsRelays1Save.UseVisualStyleBackColor = True
        '
        'btnSettingsRelays1User
        '
        resources.ApplyResources(Me.btnSettingsRelays1User, "btnSettingsRelays1User")
        Me.btnSettingsRelays1User.Name = "btnSettingsRelays1User"
        Me.HelpProvider1.SetShowHelp(Me.btnSettingsRelays1User, CBool(resources.GetObject("btnSettingsRelays1User.ShowHelp")))
        Me.btnSettingsRelays1User.UseVisualStyleBackColor = True
        '
        'cboRelay1_Event04
        '
        Me.cboRelay1_Event04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelay1_Event04.FormattingEnabled = True
        resources.ApplyResources(Me.cboRelay1_Event04, "cboRelay1_Event04")
        Me.cboRelay1_Event04.Name = "cboRelay1_Event04"
        Me.HelpProvider1.SetShowHelp(Me.cboRelay1_Event04, CBool(resources.GetObject("cboRelay1_Event04.ShowHelp")))
        '
        'cboRelay1_Event03
        '
        Me.cboRelay1_Event03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelay1_Event03.FormattingEnabled = True
        resources.ApplyResources(Me.cboRelay1_Event03, "cboRelay1_Event03")
        Me.cboRelay1_Event03.Name = "cboRelay1_Event03"
        Me.HelpProvider1.SetShowHelp(Me.cboRelay1_Event03, CBool(resources.GetObject("cboRelay1_Event03.ShowHelp")))
        '
        'cboRelay1_Event02
        '
        Me.cboRelay1_Event02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelay1_Event02.FormattingEnabled = True
        resources.ApplyResources(Me.cboRelay1_Event02, "cboRelay1_Event02")
        Me.cboRelay1_Event02.Name = "cboRelay1_Event02"
        Me.HelpProvider1.SetShowHelp(Me.cboRelay1_Event02, CBool(resources.GetObject("cboRelay1_Event02.ShowHelp")))
        '
        'cboRelay1_Event01
        '
        Me.cboRelay1_Event01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelay1_Event01.FormattingEnabled = True
        resources.ApplyResources(Me.cboRelay1_Event01, "cboRelay1_Event01")
        Me.cboRelay1_Event01.Name = "cboRelay1_Event01"
        Me.HelpProvider1.SetShowHelp(Me.cboRelay1_Event01, CBool(resources.GetObject("cboRelay1_Event01.ShowHelp")))
        '
        'chkRelay1_4Normally
        '
        resources.ApplyResources(Me.chkRelay1_4Normally, "chkRelay1_4Normally")
        Me.chkRelay1_4Normally.Name = "chkRelay1_4Normally"
        Me.HelpProvider1.SetShowHelp(Me.chkRelay1_4Normally, CBool(resources.GetObject("chkRelay1_4Normally.ShowHelp")))
        Me.chkRelay1_4Normally.UseVisualStyleBackColor = True
        '
        'chkRelay1_3Normally
        '
        resources.ApplyResources(Me.chkRelay1_3Normally, "chkRelay1_3Normally")
        Me.chkRelay1_3Normally.Name = "chkRelay1_3Normally"
        Me.HelpProvider1.SetShowHelp(Me.chkRelay1_3Normally, CBool(resources.GetObject("chkRelay1_3Normally.ShowHelp")))
        Me.chkRelay1_3Normally.UseVisualStyleBackColor = True
        '
        'chkRelay1_2Normally
        '
        resources.ApplyResources(Me.chkRelay1_2Normally, "chkRelay1_2Normally")
        Me.chkRelay1_2Normally.Name = "chkRelay1_2Normally"
        Me.HelpProvider1.SetShowHelp(Me.chkRelay1_2Normally, CBool(resources.GetObject("chkRelay1_2Normally.ShowHelp")))
        Me.chkRelay1_2Normally.UseVisualStyleBackColor = True
        '
        'chkRelay1_1Normally
        '
        resources.ApplyResources(Me.chkRelay1_1Normally, "chkRelay1_1Normally")
        Me.chkRelay1_1Normally.Name = "chkRelay1_1Normally"
        Me.HelpProvider1.SetShowHelp(Me.chkRelay1_1Normally, CBool(resources.GetObject("chkRelay1_1Normally.ShowHelp")))
        Me.chkRelay1_1Normally.UseVisualStyleBackColor = True
        '
        'picRelay1_4Active
        '
        Me.picRelay1_4Active.BackColor = System.Drawing.Color.White
        Me.picRelay1_4Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay1_4Active, "picRelay1_4Active")
        Me.picRelay1_4Active.Name = "picRelay1_4Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay1_4Active, CBool(resources.GetObject("picRelay1_4Active.ShowHelp")))
        Me.picRelay1_4Active.TabStop = False
        Me.picRelay1_4Active.Tag = "0"
        '
        'picRelay1_3Active
        '
        Me.picRelay1_3Active.BackColor = System.Drawing.Color.White
        Me.picRelay1_3Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay1_3Active, "picRelay1_3Active")
        Me.picRelay1_3Active.Name = "picRelay1_3Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay1_3Active, CBool(resources.GetObject("picRelay1_3Active.ShowHelp")))
        Me.picRelay1_3Active.TabStop = False
        Me.picRelay1_3Active.Tag = "0"
        '
        'picRelay1_2Active
        '
        Me.picRelay1_2Active.BackColor = System.Drawing.Color.White
        Me.picRelay1_2Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay1_2Active, "picRelay1_2Active")
        Me.picRelay1_2Active.Name = "picRelay1_2Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay1_2Active, CBool(resources.GetObject("picRelay1_2Active.ShowHelp")))
        Me.picRelay1_2Active.TabStop = False
        Me.picRelay1_2Active.Tag = "0"
        '
        'picRelay1_1Active
        '
        Me.picRelay1_1Active.BackColor = System.Drawing.Color.White
        Me.picRelay1_1Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay1_1Active, "picRelay1_1Active")
        Me.picRelay1_1Active.Name = "picRelay1_1Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay1_1Active, CBool(resources.GetObject("picRelay1_1Active.ShowHelp")))
        Me.picRelay1_1Active.TabStop = False
        Me.picRelay1_1Active.Tag = "0"
        '
        'lblRelay1_Legend
        '
        resources.ApplyResources(Me.lblRelay1_Legend, "lblRelay1_Legend")
        Me.lblRelay1_Legend.Name = "lblRelay1_Legend"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Legend, CBool(resources.GetObject("lblRelay1_Legend.ShowHelp")))
        '
        'lblRelay1_4
        '
        resources.ApplyResources(Me.lblRelay1_4, "lblRelay1_4")
        Me.lblRelay1_4.Name = "lblRelay1_4"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_4, CBool(resources.GetObject("lblRelay1_4.ShowHelp")))
        '
        'lblRelay1_3
        '
        resources.ApplyResources(Me.lblRelay1_3, "lblRelay1_3")
        Me.lblRelay1_3.Name = "lblRelay1_3"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_3, CBool(resources.GetObject("lblRelay1_3.ShowHelp")))
        '
        'lblRelay1_2
        '
        resources.ApplyResources(Me.lblRelay1_2, "lblRelay1_2")
        Me.lblRelay1_2.Name = "lblRelay1_2"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_2, CBool(resources.GetObject("lblRelay1_2.ShowHelp")))
        '
        'lblRelay1_1
        '
        resources.ApplyResources(Me.lblRelay1_1, "lblRelay1_1")
        Me.lblRelay1_1.Name = "lblRelay1_1"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_1, CBool(resources.GetObject("lblRelay1_1.ShowHelp")))
        '
        'lblRelay1_Active
        '
        resources.ApplyResources(Me.lblRelay1_Active, "lblRelay1_Active")
        Me.lblRelay1_Active.Name = "lblRelay1_Active"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Active, CBool(resources.GetObject("lblRelay1_Active.ShowHelp")))
        '
        'lblRelay1_Normally
        '
        resources.ApplyResources(Me.lblRelay1_Normally, "lblRelay1_Normally")
        Me.lblRelay1_Normally.Name = "lblRelay1_Normally"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Normally, CBool(resources.GetObject("lblRelay1_Normally.ShowHelp")))
        '
        'lblRelay1_Event04
        '
        resources.ApplyResources(Me.lblRelay1_Event04, "lblRelay1_Event04")
        Me.lblRelay1_Event04.Name = "lblRelay1_Event04"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Event04, CBool(resources.GetObject("lblRelay1_Event04.ShowHelp")))
        '
        'lblRelay1_Event03
        '
        resources.ApplyResources(Me.lblRelay1_Event03, "lblRelay1_Event03")
        Me.lblRelay1_Event03.Name = "lblRelay1_Event03"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Event03, CBool(resources.GetObject("lblRelay1_Event03.ShowHelp")))
        '
        'lblRelay1_Event02
        '
        resources.ApplyResources(Me.lblRelay1_Event02, "lblRelay1_Event02")
        Me.lblRelay1_Event02.Name = "lblRelay1_Event02"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Event02, CBool(resources.GetObject("lblRelay1_Event02.ShowHelp")))
        '
        'lblRelay1_Event01
        '
        resources.ApplyResources(Me.lblRelay1_Event01, "lblRelay1_Event01")
        Me.lblRelay1_Event01.Name = "lblRelay1_Event01"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay1_Event01, CBool(resources.GetObject("lblRelay1_Event01.ShowHelp")))
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.fraRelaysModule2)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.HelpProvider1.SetShowHelp(Me.TabPage6, CBool(resources.GetObject("TabPage6.ShowHelp")))
        Me.TabPage6.Tag = "1"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'fraRelaysModule2
        '
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Event04)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Event03)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Event02)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Event01)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_4)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_3)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_2)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_1)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Legend)
        Me.fraRelaysModule2.Controls.Add(Me.lblRelay2_Active)
        Me.fraRelaysModule2.Controls.Add(Me.picRelay2_4Active)
        Me.fraRelaysModule2.Controls.Add(Me.picRelay2_1Active)
        Me.fraRelaysModule2.Controls.Add(Me.picRelay2_3Active)
        Me.fraRelaysModule2.Controls.Add(Me.picRelay2_2Active)
        resources.ApplyResources(Me.fraRelaysModule2, "fraRelaysModule2")
        Me.fraRelaysModule2.Name = "fraRelaysModule2"
        Me.HelpProvider1.SetShowHelp(Me.fraRelaysModule2, CBool(resources.GetObject("fraRelaysModule2.ShowHelp")))
        Me.fraRelaysModule2.TabStop = False
        '
        'lblRelay2_Event04
        '
        resources.ApplyResources(Me.lblRelay2_Event04, "lblRelay2_Event04")
        Me.lblRelay2_Event04.Name = "lblRelay2_Event04"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Event04, CBool(resources.GetObject("lblRelay2_Event04.ShowHelp")))
        '
        'lblRelay2_Event03
        '
        resources.ApplyResources(Me.lblRelay2_Event03, "lblRelay2_Event03")
        Me.lblRelay2_Event03.Name = "lblRelay2_Event03"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Event03, CBool(resources.GetObject("lblRelay2_Event03.ShowHelp")))
        '
        'lblRelay2_Event02
        '
        resources.ApplyResources(Me.lblRelay2_Event02, "lblRelay2_Event02")
        Me.lblRelay2_Event02.Name = "lblRelay2_Event02"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Event02, CBool(resources.GetObject("lblRelay2_Event02.ShowHelp")))
        '
        'lblRelay2_Event01
        '
        resources.ApplyResources(Me.lblRelay2_Event01, "lblRelay2_Event01")
        Me.lblRelay2_Event01.Name = "lblRelay2_Event01"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Event01, CBool(resources.GetObject("lblRelay2_Event01.ShowHelp")))
        '
        'lblRelay2_4
        '
        resources.ApplyResources(Me.lblRelay2_4, "lblRelay2_4")
        Me.lblRelay2_4.Name = "lblRelay2_4"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_4, CBool(resources.GetObject("lblRelay2_4.ShowHelp")))
        '
        'lblRelay2_3
        '
        resources.ApplyResources(Me.lblRelay2_3, "lblRelay2_3")
        Me.lblRelay2_3.Name = "lblRelay2_3"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_3, CBool(resources.GetObject("lblRelay2_3.ShowHelp")))
        '
        'lblRelay2_2
        '
        resources.ApplyResources(Me.lblRelay2_2, "lblRelay2_2")
        Me.lblRelay2_2.Name = "lblRelay2_2"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_2, CBool(resources.GetObject("lblRelay2_2.ShowHelp")))
        '
        'lblRelay2_1
        '
        resources.ApplyResources(Me.lblRelay2_1, "lblRelay2_1")
        Me.lblRelay2_1.Name = "lblRelay2_1"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_1, CBool(resources.GetObject("lblRelay2_1.ShowHelp")))
        '
        'lblRelay2_Legend
        '
        resources.ApplyResources(Me.lblRelay2_Legend, "lblRelay2_Legend")
        Me.lblRelay2_Legend.Name = "lblRelay2_Legend"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Legend, CBool(resources.GetObject("lblRelay2_Legend.ShowHelp")))
        '
        'lblRelay2_Active
        '
        resources.ApplyResources(Me.lblRelay2_Active, "lblRelay2_Active")
        Me.lblRelay2_Active.Name = "lblRelay2_Active"
        Me.HelpProvider1.SetShowHelp(Me.lblRelay2_Active, CBool(resources.GetObject("lblRelay2_Active.ShowHelp")))
        '
        'picRelay2_4Active
        '
        Me.picRelay2_4Active.BackColor = System.Drawing.Color.White
        Me.picRelay2_4Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay2_4Active, "picRelay2_4Active")
        Me.picRelay2_4Active.Name = "picRelay2_4Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay2_4Active, CBool(resources.GetObject("picRelay2_4Active.ShowHelp")))
        Me.picRelay2_4Active.TabStop = False
        Me.picRelay2_4Active.Tag = "0"
        '
        'picRelay2_1Active
        '
        Me.picRelay2_1Active.BackColor = System.Drawing.Color.White
        Me.picRelay2_1Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay2_1Active, "picRelay2_1Active")
        Me.picRelay2_1Active.Name = "picRelay2_1Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay2_1Active, CBool(resources.GetObject("picRelay2_1Active.ShowHelp")))
        Me.picRelay2_1Active.TabStop = False
        Me.picRelay2_1Active.Tag = "0"
        '
        'picRelay2_3Active
        '
        Me.picRelay2_3Active.BackColor = System.Drawing.Color.White
        Me.picRelay2_3Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay2_3Active, "picRelay2_3Active")
        Me.picRelay2_3Active.Name = "picRelay2_3Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay2_3Active, CBool(resources.GetObject("picRelay2_3Active.ShowHelp")))
        Me.picRelay2_3Active.TabStop = False
        Me.picRelay2_3Active.Tag = "0"
        '
        'picRelay2_2Active
        '
        Me.picRelay2_2Active.BackColor = System.Drawing.Color.White
        Me.picRelay2_2Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picRelay2_2Active, "picRelay2_2Active")
        Me.picRelay2_2Active.Name = "picRelay2_2Active"
        Me.HelpProvider1.SetShowHelp(Me.picRelay2_2Active, CBool(resources.GetObject("picRelay2_2Active.ShowHelp")))
        Me.picRelay2_2Active.TabStop = False
        Me.picRelay2_2Active.Tag = "0"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.HelpProvider1.SetShowHelp(Me.TabPage7, CBool(resources.GetObject("TabPage7.ShowHelp")))
        Me.TabPage7.Tag = "1"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.HelpProvider1.SetShowHelp(Me.TabPage8, CBool(resources.GetObject("TabPage8.ShowHelp")))
        Me.TabPage8.Tag = "1"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lblLED_RX1
        '
        resources.ApplyResources(Me.lblLED_RX1, "lblLED_RX1")
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.HelpProvider1.SetShowHelp(Me.lblLED_RX1, CBool(resources.GetObject("lblLED_RX1.ShowHelp")))
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLED_RX, "picLED_RX")
        Me.picLED_RX.Name = "picLED_RX"
        Me.HelpProvider1.SetShowHelp(Me.picLED_RX, CBool(resources.GetObject("picLED_RX.ShowHelp")))
        Me.picLED_RX.TabStop = False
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
        'tmrAutoSend
        '
        Me.tmrAutoSend.Enabled = True
        Me.tmrAutoSend.Interval = 750
        Me.tmrAutoSend.Tag = "1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, CBool(resources.GetObject("Label1.ShowHelp")))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, CBool(resources.GetObject("Label2.ShowHelp")))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, CBool(resources.GetObject("Label3.ShowHelp")))
        '
        'frmTMuS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraCustomer)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmTMuS"
        Me.HelpProvider1.SetShowHelp(Me, CBool(resources.GetObject("$this.ShowHelp")))
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.fraCustomer.ResumeLayout(False)
        Me.fraCustomer.PerformLayout()
        CType(Me.picPatternDetectionOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraDetectorState01.ResumeLayout(False)
        Me.fraGraph02.ResumeLayout(False)
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirFlow01.ResumeLayout(False)
        Me.fraGauge01.ResumeLayout(False)
        Me.fraGauge01.PerformLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraResetAlarm.ResumeLayout(False)
        Me.fraAirFlow.ResumeLayout(False)
        Me.fraRelays.ResumeLayout(False)
        Me.fraAnalysis.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraStatus.ResumeLayout(False)
        Me.fraStatus.PerformLayout()
        CType(Me.picIllusion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDIllusion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSmokelevel.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmInfoLevel.ResumeLayout(False)
        Me.fraAlarmInfoLevel.PerformLayout()
        CType(Me.picAlarmInfoLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmInfoLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmInfoLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmPreLevel.ResumeLayout(False)
        Me.fraAlarmPreLevel.PerformLayout()
        CType(Me.picAlarmPreLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmPreLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmPreLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmLevel.ResumeLayout(False)
        Me.fraAlarmLevel.PerformLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAnalysisLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.fraMessagesAirflowModule.ResumeLayout(False)
        Me.fraMessagesAirflowModule.PerformLayout()
        CType(Me.picErrAirflow08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesDetector.ResumeLayout(False)
        Me.fraMessagesDetector.PerformLayout()
        CType(Me.picErrDetector04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetector05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetector02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetector01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetector03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesMainboard.ResumeLayout(False)
        Me.fraMessagesMainboard.PerformLayout()
        CType(Me.picErrMainboard09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboard01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.fraPatternAvailable.ResumeLayout(False)
        Me.fraPatternAvailable.PerformLayout()
        Me.fraSoftwareDevice.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.fraSettingsAirflow.ResumeLayout(False)
        Me.fraAirflowSettingsWithoutPressureSensor.ResumeLayout(False)
        Me.fraAirflowSettingsWithoutPressureSensor.PerformLayout()
        CType(Me.numAirPressureUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGeoHeightUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAirflowInitActive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSettings.ResumeLayout(False)
        Me.fraPatternDetectionPerm.ResumeLayout(False)
        Me.fraPatternDetectionPerm.PerformLayout()
        Me.fraPatternDetection.ResumeLayout(False)
        Me.fraPatternDetection.PerformLayout()
        Me.fraPatternRelayModule.ResumeLayout(False)
        Me.fraPatternRelayModule.PerformLayout()
        Me.fraFaultLatch.ResumeLayout(False)
        Me.fraFaultLatch.PerformLayout()
        Me.fraFaultDelay.ResumeLayout(False)
        Me.fraFaultDelay.PerformLayout()
        CType(Me.numFaultDelayMinutesUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFaultDelaySecondsUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLogicSens.ResumeLayout(False)
        Me.fraLogicSens.PerformLayout()
        Me.fraAirflowThreshold.ResumeLayout(False)
        Me.fraAirflowThreshold.PerformLayout()
        CType(Me.numAirflowThresholdUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDynamicAirflow.ResumeLayout(False)
        Me.fraDynamicAirflow.PerformLayout()
        Me.fraAnalysisLevel.ResumeLayout(False)
        CType(Me.numAnalysisLevelUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAlarmDelayUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.fraRelaysModule1.ResumeLayout(False)
        Me.fraRelaysModule1.PerformLayout()
        CType(Me.picRelay1_4Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay1_3Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay1_2Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay1_1Active, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.fraRelaysModule2.ResumeLayout(False)
        CType(Me.picRelay2_4Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay2_1Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay2_3Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRelay2_2Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
