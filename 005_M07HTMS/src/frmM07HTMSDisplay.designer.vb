Partial Class frmM07HTMSDisplay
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
        components = New System.ComponentModel.Container
        TabControl1 = New System.Windows.Forms.TabControl
        TabPage1 = New System.Windows.Forms.TabPage
        fraStatus01LSN = New System.Windows.Forms.GroupBox
        lblLSNready01 = New System.Windows.Forms.Label
        lblLSN_LEDFault01 = New System.Windows.Forms.Label
        lblLEDLSNready01 = New System.Windows.Forms.Label
        lblLSN_LEDPower01 = New System.Windows.Forms.Label
        picLSNready01 = New System.Windows.Forms.PictureBox
        picLSN_Fault01 = New System.Windows.Forms.PictureBox
        picLSN_Power01 = New System.Windows.Forms.PictureBox
        picLSN_LEDPower01 = New System.Windows.Forms.PictureBox
        picLSN_LEDFault01 = New System.Windows.Forms.PictureBox
        fraStatus01 = New System.Windows.Forms.GroupBox
        lblLEDFault01 = New System.Windows.Forms.Label
        lblLEDPower01 = New System.Windows.Forms.Label
        picFault01 = New System.Windows.Forms.PictureBox
        picPower01 = New System.Windows.Forms.PictureBox
        picLEDPower01 = New System.Windows.Forms.PictureBox
        picLEDFault01 = New System.Windows.Forms.PictureBox
        fraRoomIdent01 = New System.Windows.Forms.GroupBox
        lblRoomIdent_E = New System.Windows.Forms.Label
        picRoomIdentE = New System.Windows.Forms.PictureBox
        lblRoomIdent_D = New System.Windows.Forms.Label
        picRoomIdentD = New System.Windows.Forms.PictureBox
        lblRoomIdent_C = New System.Windows.Forms.Label
        picRoomIdentC = New System.Windows.Forms.PictureBox
        lblRoomIdent_B = New System.Windows.Forms.Label
        picRoomIdentB = New System.Windows.Forms.PictureBox
        lblRoomIdent_A = New System.Windows.Forms.Label
        picRoomIdentA = New System.Windows.Forms.PictureBox
        fraResetAlarm01 = New System.Windows.Forms.GroupBox
        btnResetAlarm01 = New System.Windows.Forms.Button
        fraTemperature01 = New System.Windows.Forms.GroupBox
        lblAirflowTemp = New System.Windows.Forms.Label
        lblTemperature01 = New System.Windows.Forms.Label
        fraDetectorState01 = New System.Windows.Forms.GroupBox
        fraGraph02 = New System.Windows.Forms.Panel
        lblGraph02_4 = New System.Windows.Forms.Label
        lblGraph02_10 = New System.Windows.Forms.Label
        lblGraph02_9 = New System.Windows.Forms.Label
        lblGraph02_8 = New System.Windows.Forms.Label
        lblGraph02_7 = New System.Windows.Forms.Label
        lblGraph02_6 = New System.Windows.Forms.Label
        lblGraph02_5 = New System.Windows.Forms.Label
        lblGraph02_3 = New System.Windows.Forms.Label
        lblGraph02_2 = New System.Windows.Forms.Label
        lblGraph02_1 = New System.Windows.Forms.Label
        lblGraph02_0 = New System.Windows.Forms.Label
        picGraph02 = New System.Windows.Forms.PictureBox
        lblDetectorState01 = New System.Windows.Forms.Label
        fraAirFlow01 = New System.Windows.Forms.GroupBox
        lblAirFlow01 = New System.Windows.Forms.Label
        fraGauge01 = New System.Windows.Forms.Panel
        lblGauge01_2 = New System.Windows.Forms.Label
        lblGauge01_1 = New System.Windows.Forms.Label
        lblGauge01_0 = New System.Windows.Forms.Label
        picGauge01 = New System.Windows.Forms.PictureBox
        fraSmokelevel01 = New System.Windows.Forms.GroupBox
        lblSmokelevel01 = New System.Windows.Forms.Label
        fraGraph01 = New System.Windows.Forms.Panel
        fraAlarmLevel01 = New System.Windows.Forms.Panel
        picLEDAlarmLevel01 = New System.Windows.Forms.PictureBox
        picAlarmLevelLine01 = New System.Windows.Forms.PictureBox
        lblAlarmLevel01 = New System.Windows.Forms.Label
        picAlarmLevel01 = New System.Windows.Forms.PictureBox
        picGraph01 = New System.Windows.Forms.PictureBox
        fraAlarmPreLevel01 = New System.Windows.Forms.Panel
        picLEDAlarmPreLevel01 = New System.Windows.Forms.PictureBox
        picAlarmPreLevelLine01 = New System.Windows.Forms.PictureBox
        lblAlarmPreLevel01 = New System.Windows.Forms.Label
        picAlarmPreLevel01 = New System.Windows.Forms.PictureBox
        lblGraph01_4 = New System.Windows.Forms.Label
        lblGraph01_10 = New System.Windows.Forms.Label
        lblGraph01_9 = New System.Windows.Forms.Label
        lblGraph01_8 = New System.Windows.Forms.Label
        lblGraph01_7 = New System.Windows.Forms.Label
        lblGraph01_6 = New System.Windows.Forms.Label
        lblGraph01_5 = New System.Windows.Forms.Label
        lblGraph01_3 = New System.Windows.Forms.Label
        lblGraph01_2 = New System.Windows.Forms.Label
        lblGraph01_1 = New System.Windows.Forms.Label
        lblGraph01_0 = New System.Windows.Forms.Label
        fraRelays01 = New System.Windows.Forms.GroupBox
        lblRelayAlarmMain01 = New System.Windows.Forms.Label
        lblRelayFault01 = New System.Windows.Forms.Label
        TabPage2 = New System.Windows.Forms.TabPage
        fraSwParaNr = New System.Windows.Forms.GroupBox
        lblParameterD = New System.Windows.Forms.Label
        lblParameter = New System.Windows.Forms.Label
        lblSoftwareD = New System.Windows.Forms.Label
        lblSoftware = New System.Windows.Forms.Label
        fraMessagesReset = New System.Windows.Forms.GroupBox
        btnMessagesReset = New System.Windows.Forms.Button
        fraMessagesLegend = New System.Windows.Forms.GroupBox
        lblErrSavLegend = New System.Windows.Forms.Label
        picErrSavLegend = New System.Windows.Forms.PictureBox
        lblErrActLegend = New System.Windows.Forms.Label
        picErrActLegend = New System.Windows.Forms.PictureBox
        fraMessages = New System.Windows.Forms.GroupBox
        lblErrWrongSensitivity = New System.Windows.Forms.Label
        picErrWrongSensitivity = New System.Windows.Forms.PictureBox
        lblErrRedundancyFanActive = New System.Windows.Forms.Label
        picErrRedundancyFanActive = New System.Windows.Forms.PictureBox
        lblErrFirePanelInterfaceDefective = New System.Windows.Forms.Label
        picErrFirePanelInterfaceDefective = New System.Windows.Forms.PictureBox
        lblErrAirflow07 = New System.Windows.Forms.Label
        picErrAirflow07 = New System.Windows.Forms.PictureBox
        lblErrAirflow06 = New System.Windows.Forms.Label
        picErrAirflow06 = New System.Windows.Forms.PictureBox
        lblErrAirflow05 = New System.Windows.Forms.Label
        picErrAirflow05 = New System.Windows.Forms.PictureBox
        lblErrDetectorDusty = New System.Windows.Forms.Label
        picErrDetectorDusty = New System.Windows.Forms.PictureBox
        lblErrProgramFault = New System.Windows.Forms.Label
        picErrProgramFault = New System.Windows.Forms.PictureBox
        lblErrDetectorFault = New System.Windows.Forms.Label
        picErrDetectorFault = New System.Windows.Forms.PictureBox
        lblErrAirflowTooSmall = New System.Windows.Forms.Label
        lblErrAirflowTooLarge = New System.Windows.Forms.Label
        picErrAirflowTooLarge = New System.Windows.Forms.PictureBox
        picErrAirflowTooSmall = New System.Windows.Forms.PictureBox
        TabPage3 = New System.Windows.Forms.TabPage
        fraSettingsAirflow = New System.Windows.Forms.GroupBox
        fraFanVoltage = New System.Windows.Forms.Panel
        numFanVoltageUser = New System.Windows.Forms.NumericUpDown
        lblFanVoltageU = New System.Windows.Forms.Label
        lblFanVoltage = New System.Windows.Forms.Label
        lblFanVoltageD = New System.Windows.Forms.Label
        fraAirPressure = New System.Windows.Forms.Panel
        lblAirPressure = New System.Windows.Forms.Label
        lblAirPressureD = New System.Windows.Forms.Label
        lblAirPressureU = New System.Windows.Forms.Label
        numAirPressureUser = New System.Windows.Forms.NumericUpDown
        fraGeoHeight = New System.Windows.Forms.Panel
        numGeoHeightUser = New System.Windows.Forms.NumericUpDown
        lblGeoHeightD = New System.Windows.Forms.Label
        lblGeoHeight = New System.Windows.Forms.Label
        lblGeoHeightU = New System.Windows.Forms.Label
        picAirflowInitActive = New System.Windows.Forms.PictureBox
        lblAirflowInitActive = New System.Windows.Forms.Label
        btnSettingsAirflowStandard = New System.Windows.Forms.Button
        btnSettingsAirflowCancel = New System.Windows.Forms.Button
        btnSettingsAirflowSave = New System.Windows.Forms.Button
        btnSettingsAirflowUser = New System.Windows.Forms.Button
        fraSettings = New System.Windows.Forms.GroupBox
        numSensitivityUser = New System.Windows.Forms.NumericUpDown
        fraMainAlarmRoomIdent = New System.Windows.Forms.Panel
        lblMainAlarmRoomIdentD = New System.Windows.Forms.Label
        chkMainAlarmRoomIdent = New System.Windows.Forms.CheckBox
        chkMainAlarmRoomIdentUser = New System.Windows.Forms.CheckBox
        fraAlarmPreLevel = New System.Windows.Forms.Panel
        numAlarmPreLevelUser = New System.Windows.Forms.NumericUpDown
        lblAlarmPreLevelD = New System.Windows.Forms.Label
        lblAlarmPreLevel = New System.Windows.Forms.Label
        lblAlarmPreLevelU = New System.Windows.Forms.Label
        fraRoomIdent = New System.Windows.Forms.Panel
        lblRoomIdentD = New System.Windows.Forms.Label
        chkRoomIdent = New System.Windows.Forms.CheckBox
        chkRoomIdentUser = New System.Windows.Forms.CheckBox
        fraFaultLatch = New System.Windows.Forms.Panel
        lblFaultLatchD = New System.Windows.Forms.Label
        chkFaultLatch = New System.Windows.Forms.CheckBox
        chkFaultLatchUser = New System.Windows.Forms.CheckBox
        fraFaultDelay = New System.Windows.Forms.Panel
        lblFaultDelaySeconds = New System.Windows.Forms.Label
        lblFaultDelayD = New System.Windows.Forms.Label
        lblFaultDelayMinutes = New System.Windows.Forms.Label
        lblFaultDelayMinutesU = New System.Windows.Forms.Label
        numFaultDelayMinutesUser = New System.Windows.Forms.NumericUpDown
        lblFaultDelaySecondsU = New System.Windows.Forms.Label
        numFaultDelaySecondsUser = New System.Windows.Forms.NumericUpDown
        fraLogicSens = New System.Windows.Forms.Panel
        lblLogicSensD = New System.Windows.Forms.Label
        chkLogicSens = New System.Windows.Forms.CheckBox
        chkLogicSensUser = New System.Windows.Forms.CheckBox
        fraDynamicAirflow = New System.Windows.Forms.Panel
        lblDynamicAirflowD = New System.Windows.Forms.Label
        chkDynamicAirflow = New System.Windows.Forms.CheckBox
        chkDynamicAirflowUser = New System.Windows.Forms.CheckBox
        btnSettingsStandard = New System.Windows.Forms.Button
        btnSettingsCancel = New System.Windows.Forms.Button
        btnSettingsSave = New System.Windows.Forms.Button
        btnSettingsUser = New System.Windows.Forms.Button
        numAlarmDelayUser = New System.Windows.Forms.NumericUpDown
        lblAlarmDelayU = New System.Windows.Forms.Label
        lblAlarmDelay = New System.Windows.Forms.Label
        lblAlarmDelayD = New System.Windows.Forms.Label
        lblSensitivityU = New System.Windows.Forms.Label
        lblSensitivity = New System.Windows.Forms.Label
        lblSensitivityD = New System.Windows.Forms.Label
        fraAirflowThreshold = New System.Windows.Forms.Panel
        numAirflowThresholdUser = New System.Windows.Forms.NumericUpDown
        lblAirflowThresholdD = New System.Windows.Forms.Label
        lblAirflowThreshold = New System.Windows.Forms.Label
        lblAirflowThresholdU = New System.Windows.Forms.Label
        TabPage4 = New System.Windows.Forms.TabPage
        picInfoLearn = New System.Windows.Forms.PictureBox
        btnSettingsRoomIdentSave = New System.Windows.Forms.Button
        btnRoomIdentCancel = New System.Windows.Forms.Button
        btnRoomIdentTest = New System.Windows.Forms.Button
        btnRoomIdentLearn = New System.Windows.Forms.Button
        fraMessagesLegendRoomIdent04 = New System.Windows.Forms.GroupBox
        lblLegFireAreaDetected = New System.Windows.Forms.Label
        lblLegEstablishedTransportInvalid = New System.Windows.Forms.Label
        picLegFireAreaDetected = New System.Windows.Forms.PictureBox
        picLegEstablishedTransportInvalid = New System.Windows.Forms.PictureBox
        lblLegFireAreaNotDetected = New System.Windows.Forms.Label
        lblLegEstablishedTransportTime = New System.Windows.Forms.Label
        picLegFireAreaNotDetected = New System.Windows.Forms.PictureBox
        picLegEstablishedTransportTime = New System.Windows.Forms.PictureBox
        lblLegNotEstablishedTransportTime = New System.Windows.Forms.Label
        picLegNotEstablishedTransportTime = New System.Windows.Forms.PictureBox
        fraRoomIdent04 = New System.Windows.Forms.GroupBox
        fraRoomIdentTest04 = New System.Windows.Forms.Panel
        fraRoomIdentExtIndicatorTest04 = New System.Windows.Forms.GroupBox
        lblIndicatorActually = New System.Windows.Forms.Label
        lblIndicatorActuallyD = New System.Windows.Forms.Label
        lblIndicatorSelection = New System.Windows.Forms.Label
        cboIndicator = New System.Windows.Forms.ComboBox
        picIntakeFanInfo = New System.Windows.Forms.PictureBox
        picBlowOutFanInfo = New System.Windows.Forms.PictureBox
        picBlowOutTimeInfo = New System.Windows.Forms.PictureBox
        picTitanusDeviceLearn = New System.Windows.Forms.PictureBox
        lblIntakeFanDLearn = New System.Windows.Forms.Label
        picFireAreaA = New System.Windows.Forms.PictureBox
        lblIntakeFanULearn = New System.Windows.Forms.Label
        picFireAreaB = New System.Windows.Forms.PictureBox
        lblBlowOutFanDLearn = New System.Windows.Forms.Label
        picFireAreaC = New System.Windows.Forms.PictureBox
        lblBlowOutTimeDLearn = New System.Windows.Forms.Label
        lblBlowOutFanULearn = New System.Windows.Forms.Label
        picFireAreaD = New System.Windows.Forms.PictureBox
        lblBlowOutTimeULearn = New System.Windows.Forms.Label
        lblTransportTimeESecondsULearn = New System.Windows.Forms.Label
        picFireAreaE = New System.Windows.Forms.PictureBox
        lblTransportTimeDSecondsULearn = New System.Windows.Forms.Label
        lblTransportTimeCSecondsULearn = New System.Windows.Forms.Label
        lblTransportTimeBSecondsULearn = New System.Windows.Forms.Label
        lblTransportTimeASecondsULearn = New System.Windows.Forms.Label
        picLineTransportTimeALearn = New System.Windows.Forms.PictureBox
        picLineTransportTimeBLearn = New System.Windows.Forms.PictureBox
        picLineTransportTimeCLearn = New System.Windows.Forms.PictureBox
        picLineTransportTimeDLearn = New System.Windows.Forms.PictureBox
        picLineTransportTimeELearn = New System.Windows.Forms.PictureBox
        picRoomIdentGraph_B = New System.Windows.Forms.PictureBox
        picRoomIdentGraph_C = New System.Windows.Forms.PictureBox
        picRoomIdentGraph_D = New System.Windows.Forms.PictureBox
        picRoomIdentGraph_E = New System.Windows.Forms.PictureBox
        lblAirSamplingPointELearn = New System.Windows.Forms.Label
        lblAirSamplingPointDLearn = New System.Windows.Forms.Label
        lblAirSamplingPointCLearn = New System.Windows.Forms.Label
        lblAirSamplingPointBLEarn = New System.Windows.Forms.Label
        lblAirSamplingPointALearn = New System.Windows.Forms.Label
        optAirSamplingPointA = New System.Windows.Forms.RadioButton
        optAirSamplingPointE = New System.Windows.Forms.RadioButton
        optAirSamplingPointD = New System.Windows.Forms.RadioButton
        optAirSamplingPointC = New System.Windows.Forms.RadioButton
        optAirSamplingPointB = New System.Windows.Forms.RadioButton
        numTransportTimeA = New System.Windows.Forms.NumericUpDown
        numTransportTimeE = New System.Windows.Forms.NumericUpDown
        numTransportTimeD = New System.Windows.Forms.NumericUpDown
        numTransportTimeC = New System.Windows.Forms.NumericUpDown
        numTransportTimeB = New System.Windows.Forms.NumericUpDown
        btnLocSingleHoleLearningStart = New System.Windows.Forms.Button
        numPreSelectionTimeMin = New System.Windows.Forms.NumericUpDown
        lblPreSelectionTime = New System.Windows.Forms.Label
        picTrainingModeActive = New System.Windows.Forms.PictureBox
        lblPreSelectionTimeSec = New System.Windows.Forms.Label
        picMeasuringActive = New System.Windows.Forms.PictureBox
        lblPreSelectionTimeMin = New System.Windows.Forms.Label
        lblTrainingModeActive = New System.Windows.Forms.Label
        numPreSelectionTimeSec = New System.Windows.Forms.NumericUpDown
        lblMeasuringActive = New System.Windows.Forms.Label
        lblEstablishTransportTime = New System.Windows.Forms.Label
        numIntakeFan = New System.Windows.Forms.NumericUpDown
        numBlowOutFan = New System.Windows.Forms.NumericUpDown
        lblAirSamplingAmountOf = New System.Windows.Forms.Label
        numBlowOutTime = New System.Windows.Forms.NumericUpDown
        numAirSamplingAmountOf = New System.Windows.Forms.NumericUpDown
        btnLocSingleHoleLearningAbort = New System.Windows.Forms.Button
        picTitanusDevice = New System.Windows.Forms.PictureBox
        picLineTransportTimeA = New System.Windows.Forms.PictureBox
        picLineTransportTimeB = New System.Windows.Forms.PictureBox
        picLineTransportTimeC = New System.Windows.Forms.PictureBox
        picLineTransportTimeD = New System.Windows.Forms.PictureBox
        picLineTransportTimeE = New System.Windows.Forms.PictureBox
        lblTransportTimeA = New System.Windows.Forms.Label
        lblIntakeFanU = New System.Windows.Forms.Label
        lblTransportTimeB = New System.Windows.Forms.Label
        lblIntakeFan = New System.Windows.Forms.Label
        lblBlowOutFanU = New System.Windows.Forms.Label
        lblTransportTimeC = New System.Windows.Forms.Label
        lblBlowOutTime = New System.Windows.Forms.Label
        lblBlowOutTimeU = New System.Windows.Forms.Label
        lblTransportTimeD = New System.Windows.Forms.Label
        lblTransportTimeE = New System.Windows.Forms.Label
        lblBlowOutFan = New System.Windows.Forms.Label
        picRoomIdentGraph = New System.Windows.Forms.PictureBox
        lblAirSamplingPointE = New System.Windows.Forms.Label
        lblAirSamplingPointD = New System.Windows.Forms.Label
        lblAirSamplingPointC = New System.Windows.Forms.Label
        lblAirSamplingPointB = New System.Windows.Forms.Label
        lblAirSamplingPointA = New System.Windows.Forms.Label
        lblIntakeFanD = New System.Windows.Forms.Label
        lblBlowOutFanD = New System.Windows.Forms.Label
        lblBlowOutTimeD = New System.Windows.Forms.Label
        lblTransportTimeESecondsU = New System.Windows.Forms.Label
        lblTransportTimeDSecondsU = New System.Windows.Forms.Label
        lblTransportTimeCSecondsU = New System.Windows.Forms.Label
        lblTransportTimeBSecondsU = New System.Windows.Forms.Label
        lblTransportTimeASecondsU = New System.Windows.Forms.Label
        fraGraph03 = New System.Windows.Forms.Panel
        lblGraph03_4 = New System.Windows.Forms.Label
        lblGraph03_10 = New System.Windows.Forms.Label
        lblGraph03_9 = New System.Windows.Forms.Label
        lblGraph03_8 = New System.Windows.Forms.Label
        lblGraph03_7 = New System.Windows.Forms.Label
        lblGraph03_6 = New System.Windows.Forms.Label
        lblGraph03_5 = New System.Windows.Forms.Label
        lblGraph03_3 = New System.Windows.Forms.Label
        lblGraph03_2 = New System.Windows.Forms.Label
        lblGraph03_1 = New System.Windows.Forms.Label
        lblGraph03_0 = New System.Windows.Forms.Label
        lblSmokelevel04 = New System.Windows.Forms.Label
        picGraph03 = New System.Windows.Forms.PictureBox
        mnuMenu = New System.Windows.Forms.MenuStrip
        MnuFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        MnuCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuCreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuCOMPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuTemperatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuCelsiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuFahrenheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MunUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuMetricToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuImperialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuSearchDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        MnuAddOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        MnuMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        lblLED_RX1 = New System.Windows.Forms.Label
        lblSerialDeviceD = New System.Windows.Forms.Label
        lblSerialDevice = New System.Windows.Forms.Label
        tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        tmrBlink = New System.Windows.Forms.Timer(Me.components)
        tmrAutoSend = New System.Windows.Forms.Timer(Me.components)
        tmrValidateAirflowSettings = New System.Windows.Forms.Timer(Me.components)
        tmrValidateDeviceSettings = New System.Windows.Forms.Timer(Me.components)
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        objTooltip = New System.Windows.Forms.ToolTip(Me.components)
        tmrValidateLocalizationSettings = New System.Windows.Forms.Timer(Me.components)
        fraCustomer = New System.Windows.Forms.Panel
        lblProgressBarWait = New System.Windows.Forms.Label
        objProgressBarWait = New System.Windows.Forms.ProgressBar
        picLED_RX = New System.Windows.Forms.PictureBox
        HelpProvider1 = New System.Windows.Forms.HelpProvider
        picHelpMnu = New System.Windows.Forms.PictureBox
        TabControl1.SuspendLayout()
        TabPage1.SuspendLayout()
        fraStatus01LSN.SuspendLayout()
        CType(Me.picLSNready01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLSN_Fault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLSN_Power01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLSN_LEDPower01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLSN_LEDFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        fraStatus01.SuspendLayout()
        CType(Me.picFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        fraRoomIdent01.SuspendLayout()
        CType(Me.picRoomIdentE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentA, System.ComponentModel.ISupportInitialize).BeginInit()
        fraResetAlarm01.SuspendLayout()
        fraTemperature01.SuspendLayout()
        fraDetectorState01.SuspendLayout()
        fraGraph02.SuspendLayout()
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).BeginInit()
        fraAirFlow01.SuspendLayout()
        fraGauge01.SuspendLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).BeginInit()
        fraSmokelevel01.SuspendLayout()
        fraGraph01.SuspendLayout()
        fraAlarmLevel01.SuspendLayout()
        CType(Me.picLEDAlarmLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        fraAlarmPreLevel01.SuspendLayout()
        CType(Me.picLEDAlarmPreLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmPreLevelLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmPreLevel01, System.ComponentModel.ISupportInitialize).BeginInit()
        fraRelays01.SuspendLayout()
        TabPage2.SuspendLayout()
        fraSwParaNr.SuspendLayout()
        fraMessagesReset.SuspendLayout()
        fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        fraMessages.SuspendLayout()
        CType(Me.picErrWrongSensitivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrRedundancyFanActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrFirePanelInterfaceDefective, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflow05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorDusty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage3.SuspendLayout()
        fraSettingsAirflow.SuspendLayout()
        fraFanVoltage.SuspendLayout()
        CType(Me.numFanVoltageUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraAirPressure.SuspendLayout()
        CType(Me.numAirPressureUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraGeoHeight.SuspendLayout()
        CType(Me.numGeoHeightUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAirflowInitActive, System.ComponentModel.ISupportInitialize).BeginInit()
        fraSettings.SuspendLayout()
        CType(Me.numSensitivityUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraMainAlarmRoomIdent.SuspendLayout()
        fraAlarmPreLevel.SuspendLayout()
        CType(Me.numAlarmPreLevelUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraRoomIdent.SuspendLayout()
        fraFaultLatch.SuspendLayout()
        fraFaultDelay.SuspendLayout()
        CType(Me.numFaultDelayMinutesUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFaultDelaySecondsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraLogicSens.SuspendLayout()
        fraDynamicAirflow.SuspendLayout()
        CType(Me.numAlarmDelayUser, System.ComponentModel.ISupportInitialize).BeginInit()
        fraAirflowThreshold.SuspendLayout()
        CType(Me.numAirflowThresholdUser, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage4.SuspendLayout()
        CType(Me.picInfoLearn, System.ComponentModel.ISupportInitialize).BeginInit()
        fraMessagesLegendRoomIdent04.SuspendLayout()
        CType(Me.picLegFireAreaDetected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegEstablishedTransportInvalid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegFireAreaNotDetected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegEstablishedTransportTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegNotEstablishedTransportTime, System.ComponentModel.ISupportInitialize).BeginInit()
        fraRoomIdent04.SuspendLayout()
        fraRoomIdentTest04.SuspendLayout()
        fraRoomIdentExtIndicatorTest04.SuspendLayout()
        CType(Me.picIntakeFanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBlowOutFanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBlowOutTimeInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitanusDeviceLearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFireAreaA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFireAreaB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFireAreaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFireAreaD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFireAreaE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeALearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeBLearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeCLearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeDLearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeELearn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentGraph_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentGraph_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentGraph_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentGraph_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTransportTimeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTransportTimeE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTransportTimeD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTransportTimeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTransportTimeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPreSelectionTimeMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrainingModeActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMeasuringActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPreSelectionTimeSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIntakeFan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBlowOutFan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBlowOutTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAirSamplingAmountOf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitanusDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLineTransportTimeE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomIdentGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        fraGraph03.SuspendLayout()
        CType(Me.picGraph03, System.ComponentModel.ISupportInitialize).BeginInit()
        mnuMenu.SuspendLayout()
        fraCustomer.SuspendLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(693, 462)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraStatus01LSN)
        Me.TabPage1.Controls.Add(Me.fraStatus01)
        Me.TabPage1.Controls.Add(Me.fraRoomIdent01)
        Me.TabPage1.Controls.Add(Me.fraResetAlarm01)
        Me.TabPage1.Controls.Add(Me.fraTemperature01)
        Me.TabPage1.Controls.Add(Me.fraDetectorState01)
        Me.TabPage1.Controls.Add(Me.fraAirFlow01)
        Me.TabPage1.Controls.Add(Me.fraSmokelevel01)
        Me.TabPage1.Controls.Add(Me.fraRelays01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(685, 436)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraStatus01LSN
        '
        Me.fraStatus01LSN.Controls.Add(Me.lblLSNready01)
        Me.fraStatus01LSN.Controls.Add(Me.lblLSN_LEDFault01)
        Me.fraStatus01LSN.Controls.Add(Me.lblLEDLSNready01)
        Me.fraStatus01LSN.Controls.Add(Me.lblLSN_LEDPower01)
        Me.fraStatus01LSN.Controls.Add(Me.picLSNready01)
        Me.fraStatus01LSN.Controls.Add(Me.picLSN_Fault01)
        Me.fraStatus01LSN.Controls.Add(Me.picLSN_Power01)
        Me.fraStatus01LSN.Controls.Add(Me.picLSN_LEDPower01)
        Me.fraStatus01LSN.Controls.Add(Me.picLSN_LEDFault01)
        Me.fraStatus01LSN.Location = New System.Drawing.Point(197, 6)
        Me.fraStatus01LSN.Name = "fraStatus01LSN"
        Me.fraStatus01LSN.Size = New System.Drawing.Size(183, 166)
        Me.fraStatus01LSN.TabIndex = 131
        Me.fraStatus01LSN.TabStop = False
        Me.fraStatus01LSN.Text = "Gerätestatus"
        '
        'lblLSNready01
        '
        Me.lblLSNready01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSNready01.Location = New System.Drawing.Point(10, 124)
        Me.lblLSNready01.Name = "lblLSNready01"
        Me.lblLSNready01.Size = New System.Drawing.Size(59, 16)
        Me.lblLSNready01.TabIndex = 91
        Me.lblLSNready01.Text = "LSN"
        Me.lblLSNready01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLSN_LEDFault01
        '
        Me.lblLSN_LEDFault01.AutoSize = True
        Me.lblLSN_LEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLSN_LEDFault01.Location = New System.Drawing.Point(107, 80)
        Me.lblLSN_LEDFault01.Name = "lblLSN_LEDFault01"
        Me.lblLSN_LEDFault01.Size = New System.Drawing.Size(44, 13)
        Me.lblLSN_LEDFault01.TabIndex = 24
        Me.lblLSN_LEDFault01.Text = "Störung"
        '
        'lblLEDLSNready01
        '
        Me.lblLEDLSNready01.AutoSize = True
        Me.lblLEDLSNready01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDLSNready01.Location = New System.Drawing.Point(107, 126)
        Me.lblLEDLSNready01.Name = "lblLEDLSNready01"
        Me.lblLEDLSNready01.Size = New System.Drawing.Size(33, 13)
        Me.lblLEDLSNready01.TabIndex = 26
        Me.lblLEDLSNready01.Text = "bereit"
        '
        'lblLSN_LEDPower01
        '
        Me.lblLSN_LEDPower01.AutoSize = True
        Me.lblLSN_LEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLSN_LEDPower01.Location = New System.Drawing.Point(107, 33)
        Me.lblLSN_LEDPower01.Name = "lblLSN_LEDPower01"
        Me.lblLSN_LEDPower01.Size = New System.Drawing.Size(40, 13)
        Me.lblLSN_LEDPower01.TabIndex = 22
        Me.lblLSN_LEDPower01.Text = "Betrieb"
        '
        'picLSNready01
        '
        Me.picLSNready01.BackColor = System.Drawing.Color.White
        Me.picLSNready01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLSNready01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLSNready01.Location = New System.Drawing.Point(75, 127)
        Me.picLSNready01.Name = "picLSNready01"
        Me.picLSNready01.Size = New System.Drawing.Size(26, 10)
        Me.picLSNready01.TabIndex = 25
        Me.picLSNready01.TabStop = False
        '
        'picLSN_Fault01
        '
        Me.picLSN_Fault01.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picLSN_Fault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLSN_Fault01.Location = New System.Drawing.Point(33, 70)
        Me.picLSN_Fault01.Name = "picLSN_Fault01"
        Me.picLSN_Fault01.Size = New System.Drawing.Size(32, 32)
        Me.picLSN_Fault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLSN_Fault01.TabIndex = 20
        Me.picLSN_Fault01.TabStop = False
        '
        'picLSN_Power01
        '
        Me.picLSN_Power01.Image = My.Resources.Resources.PicPower
        Me.picLSN_Power01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLSN_Power01.Location = New System.Drawing.Point(35, 27)
        Me.picLSN_Power01.Name = "picLSN_Power01"
        Me.picLSN_Power01.Size = New System.Drawing.Size(27, 27)
        Me.picLSN_Power01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLSN_Power01.TabIndex = 19
        Me.picLSN_Power01.TabStop = False
        '
        'picLSN_LEDPower01
        '
        Me.picLSN_LEDPower01.BackColor = System.Drawing.Color.White
        Me.picLSN_LEDPower01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLSN_LEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLSN_LEDPower01.Location = New System.Drawing.Point(75, 35)
        Me.picLSN_LEDPower01.Name = "picLSN_LEDPower01"
        Me.picLSN_LEDPower01.Size = New System.Drawing.Size(26, 10)
        Me.picLSN_LEDPower01.TabIndex = 16
        Me.picLSN_LEDPower01.TabStop = False
        '
        'picLSN_LEDFault01
        '
        Me.picLSN_LEDFault01.BackColor = System.Drawing.Color.White
        Me.picLSN_LEDFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLSN_LEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLSN_LEDFault01.Location = New System.Drawing.Point(75, 81)
        Me.picLSN_LEDFault01.Name = "picLSN_LEDFault01"
        Me.picLSN_LEDFault01.Size = New System.Drawing.Size(26, 10)
        Me.picLSN_LEDFault01.TabIndex = 17
        Me.picLSN_LEDFault01.TabStop = False
        '
        'fraStatus01
        '
        Me.fraStatus01.Controls.Add(Me.lblLEDFault01)
        Me.fraStatus01.Controls.Add(Me.lblLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picFault01)
        Me.fraStatus01.Controls.Add(Me.picPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDFault01)
        Me.fraStatus01.Location = New System.Drawing.Point(197, 6)
        Me.fraStatus01.Name = "fraStatus01"
        Me.fraStatus01.Size = New System.Drawing.Size(183, 93)
        Me.fraStatus01.TabIndex = 130
        Me.fraStatus01.TabStop = False
        Me.fraStatus01.Text = "Gerätestatus"
        '
        'lblLEDFault01
        '
        Me.lblLEDFault01.AutoSize = True
        Me.lblLEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault01.Location = New System.Drawing.Point(107, 62)
        Me.lblLEDFault01.Name = "lblLEDFault01"
        Me.lblLEDFault01.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault01.TabIndex = 24
        Me.lblLEDFault01.Text = "Störung"
        '
        'lblLEDPower01
        '
        Me.lblLEDPower01.AutoSize = True
        Me.lblLEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower01.Location = New System.Drawing.Point(107, 27)
        Me.lblLEDPower01.Name = "lblLEDPower01"
        Me.lblLEDPower01.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower01.TabIndex = 22
        Me.lblLEDPower01.Text = "Betrieb"
        '
        'picFault01
        '
        Me.picFault01.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault01.Location = New System.Drawing.Point(33, 52)
        Me.picFault01.Name = "picFault01"
        Me.picFault01.Size = New System.Drawing.Size(32, 32)
        Me.picFault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault01.TabIndex = 20
        Me.picFault01.TabStop = False
        '
        'picPower01
        '
        Me.picPower01.Image = My.Resources.Resources.PicPower
        Me.picPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower01.Location = New System.Drawing.Point(35, 20)
        Me.picPower01.Name = "picPower01"
        Me.picPower01.Size = New System.Drawing.Size(27, 27)
        Me.picPower01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPower01.TabIndex = 19
        Me.picPower01.TabStop = False
        '
        'picLEDPower01
        '
        Me.picLEDPower01.BackColor = System.Drawing.Color.White
        Me.picLEDPower01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDPower01.Location = New System.Drawing.Point(75, 28)
        Me.picLEDPower01.Name = "picLEDPower01"
        Me.picLEDPower01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDPower01.TabIndex = 16
        Me.picLEDPower01.TabStop = False
        '
        'picLEDFault01
        '
        Me.picLEDFault01.BackColor = System.Drawing.Color.White
        Me.picLEDFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDFault01.Location = New System.Drawing.Point(75, 63)
        Me.picLEDFault01.Name = "picLEDFault01"
        Me.picLEDFault01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault01.TabIndex = 17
        Me.picLEDFault01.TabStop = False
        '
        'fraRoomIdent01
        '
        Me.fraRoomIdent01.Controls.Add(Me.lblRoomIdent_E)
        Me.fraRoomIdent01.Controls.Add(Me.picRoomIdentE)
        Me.fraRoomIdent01.Controls.Add(Me.lblRoomIdent_D)
        Me.fraRoomIdent01.Controls.Add(Me.picRoomIdentD)
        Me.fraRoomIdent01.Controls.Add(Me.lblRoomIdent_C)
        Me.fraRoomIdent01.Controls.Add(Me.picRoomIdentC)
        Me.fraRoomIdent01.Controls.Add(Me.lblRoomIdent_B)
        Me.fraRoomIdent01.Controls.Add(Me.picRoomIdentB)
        Me.fraRoomIdent01.Controls.Add(Me.lblRoomIdent_A)
        Me.fraRoomIdent01.Controls.Add(Me.picRoomIdentA)
        Me.fraRoomIdent01.Location = New System.Drawing.Point(6, 374)
        Me.fraRoomIdent01.Name = "fraRoomIdent01"
        Me.fraRoomIdent01.Size = New System.Drawing.Size(670, 56)
        Me.fraRoomIdent01.TabIndex = 134
        Me.fraRoomIdent01.TabStop = False
        Me.fraRoomIdent01.Text = "ROOM·IDENT"
        '
        'lblRoomIdent_E
        '
        Me.lblRoomIdent_E.Location = New System.Drawing.Point(535, 26)
        Me.lblRoomIdent_E.Name = "lblRoomIdent_E"
        Me.lblRoomIdent_E.Size = New System.Drawing.Size(43, 13)
        Me.lblRoomIdent_E.TabIndex = 27
        Me.lblRoomIdent_E.Text = "E"
        Me.lblRoomIdent_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRoomIdentE
        '
        Me.picRoomIdentE.BackColor = System.Drawing.Color.White
        Me.picRoomIdentE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoomIdentE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRoomIdentE.Location = New System.Drawing.Point(584, 27)
        Me.picRoomIdentE.Name = "picRoomIdentE"
        Me.picRoomIdentE.Size = New System.Drawing.Size(26, 10)
        Me.picRoomIdentE.TabIndex = 26
        Me.picRoomIdentE.TabStop = False
        '
        'lblRoomIdent_D
        '
        Me.lblRoomIdent_D.Location = New System.Drawing.Point(409, 26)
        Me.lblRoomIdent_D.Name = "lblRoomIdent_D"
        Me.lblRoomIdent_D.Size = New System.Drawing.Size(43, 13)
        Me.lblRoomIdent_D.TabIndex = 25
        Me.lblRoomIdent_D.Text = "D"
        Me.lblRoomIdent_D.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRoomIdentD
        '
        Me.picRoomIdentD.BackColor = System.Drawing.Color.White
        Me.picRoomIdentD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoomIdentD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRoomIdentD.Location = New System.Drawing.Point(458, 27)
        Me.picRoomIdentD.Name = "picRoomIdentD"
        Me.picRoomIdentD.Size = New System.Drawing.Size(26, 10)
        Me.picRoomIdentD.TabIndex = 24
        Me.picRoomIdentD.TabStop = False
        '
        'lblRoomIdent_C
        '
        Me.lblRoomIdent_C.Location = New System.Drawing.Point(283, 26)
        Me.lblRoomIdent_C.Name = "lblRoomIdent_C"
        Me.lblRoomIdent_C.Size = New System.Drawing.Size(43, 13)
        Me.lblRoomIdent_C.TabIndex = 23
        Me.lblRoomIdent_C.Text = "C"
        Me.lblRoomIdent_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRoomIdentC
        '
        Me.picRoomIdentC.BackColor = System.Drawing.Color.White
        Me.picRoomIdentC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoomIdentC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRoomIdentC.Location = New System.Drawing.Point(332, 27)
        Me.picRoomIdentC.Name = "picRoomIdentC"
        Me.picRoomIdentC.Size = New System.Drawing.Size(26, 10)
        Me.picRoomIdentC.TabIndex = 22
        Me.picRoomIdentC.TabStop = False
        '
        'lblRoomIdent_B
        '
        Me.lblRoomIdent_B.Location = New System.Drawing.Point(157, 26)
        Me.lblRoomIdent_B.Name = "lblRoomIdent_B"
        Me.lblRoomIdent_B.Size = New System.Drawing.Size(43, 13)
        Me.lblRoomIdent_B.TabIndex = 21
        Me.lblRoomIdent_B.Text = "B"
        Me.lblRoomIdent_B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRoomIdentB
        '
        Me.picRoomIdentB.BackColor = System.Drawing.Color.White
        Me.picRoomIdentB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoomIdentB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRoomIdentB.Location = New System.Drawing.Point(206, 27)
        Me.picRoomIdentB.Name = "picRoomIdentB"
        Me.picRoomIdentB.Size = New System.Drawing.Size(26, 10)
        Me.picRoomIdentB.TabIndex = 20
        Me.picRoomIdentB.TabStop = False
        '
        'lblRoomIdent_A
        '
        Me.lblRoomIdent_A.Location = New System.Drawing.Point(31, 26)
        Me.lblRoomIdent_A.Name = "lblRoomIdent_A"
        Me.lblRoomIdent_A.Size = New System.Drawing.Size(43, 13)
        Me.lblRoomIdent_A.TabIndex = 19
        Me.lblRoomIdent_A.Text = "A"
        Me.lblRoomIdent_A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRoomIdentA
        '
        Me.picRoomIdentA.BackColor = System.Drawing.Color.White
        Me.picRoomIdentA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRoomIdentA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRoomIdentA.Location = New System.Drawing.Point(80, 27)
        Me.picRoomIdentA.Name = "picRoomIdentA"
        Me.picRoomIdentA.Size = New System.Drawing.Size(26, 10)
        Me.picRoomIdentA.TabIndex = 18
        Me.picRoomIdentA.TabStop = False
        '
        'fraResetAlarm01
        '
        Me.fraResetAlarm01.Controls.Add(Me.btnResetAlarm01)
        Me.fraResetAlarm01.Location = New System.Drawing.Point(197, 204)
        Me.fraResetAlarm01.Name = "fraResetAlarm01"
        Me.fraResetAlarm01.Size = New System.Drawing.Size(183, 65)
        Me.fraResetAlarm01.TabIndex = 133
        Me.fraResetAlarm01.TabStop = False
        Me.fraResetAlarm01.Text = "Alarm und Störung"
        '
        'btnResetAlarm01
        '
        Me.btnResetAlarm01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm01.Location = New System.Drawing.Point(42, 23)
        Me.btnResetAlarm01.Name = "btnResetAlarm01"
        Me.btnResetAlarm01.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm01.TabIndex = 31
        Me.btnResetAlarm01.Text = "Rückstellen"
        Me.btnResetAlarm01.UseVisualStyleBackColor = True
        '
        'fraTemperature01
        '
        Me.fraTemperature01.Controls.Add(Me.lblAirflowTemp)
        Me.fraTemperature01.Controls.Add(Me.lblTemperature01)
        Me.fraTemperature01.Location = New System.Drawing.Point(197, 275)
        Me.fraTemperature01.Name = "fraTemperature01"
        Me.fraTemperature01.Size = New System.Drawing.Size(183, 93)
        Me.fraTemperature01.TabIndex = 132
        Me.fraTemperature01.TabStop = False
        Me.fraTemperature01.Text = "Luftstrom"
        '
        'lblAirflowTemp
        '
        Me.lblAirflowTemp.BackColor = System.Drawing.Color.White
        Me.lblAirflowTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowTemp.Location = New System.Drawing.Point(49, 27)
        Me.lblAirflowTemp.Name = "lblAirflowTemp"
        Me.lblAirflowTemp.Size = New System.Drawing.Size(87, 18)
        Me.lblAirflowTemp.TabIndex = 14
        Me.lblAirflowTemp.Text = "0,0 m/s"
        Me.lblAirflowTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTemperature01
        '
        Me.lblTemperature01.BackColor = System.Drawing.Color.White
        Me.lblTemperature01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature01.Location = New System.Drawing.Point(49, 58)
        Me.lblTemperature01.Name = "lblTemperature01"
        Me.lblTemperature01.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature01.TabIndex = 13
        Me.lblTemperature01.Text = "0,0 °C"
        Me.lblTemperature01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraDetectorState01
        '
        Me.fraDetectorState01.Controls.Add(Me.fraGraph02)
        Me.fraDetectorState01.Controls.Add(Me.lblDetectorState01)
        Me.fraDetectorState01.Location = New System.Drawing.Point(534, 6)
        Me.fraDetectorState01.Name = "fraDetectorState01"
        Me.fraDetectorState01.Size = New System.Drawing.Size(142, 362)
        Me.fraDetectorState01.TabIndex = 125
        Me.fraDetectorState01.TabStop = False
        Me.fraDetectorState01.Text = "Verschmutzungsgrad"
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
        Me.fraGraph02.Location = New System.Drawing.Point(12, 19)
        Me.fraGraph02.Name = "fraGraph02"
        Me.fraGraph02.Size = New System.Drawing.Size(99, 304)
        Me.fraGraph02.TabIndex = 10
        '
        'lblGraph02_4
        '
        Me.lblGraph02_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_4.Location = New System.Drawing.Point(18, 180)
        Me.lblGraph02_4.Name = "lblGraph02_4"
        Me.lblGraph02_4.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_4.TabIndex = 13
        Me.lblGraph02_4.Text = "4"
        Me.lblGraph02_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_10
        '
        Me.lblGraph02_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_10.Location = New System.Drawing.Point(6, 14)
        Me.lblGraph02_10.Name = "lblGraph02_10"
        Me.lblGraph02_10.Size = New System.Drawing.Size(47, 13)
        Me.lblGraph02_10.TabIndex = 14
        Me.lblGraph02_10.Text = "10"
        Me.lblGraph02_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_9
        '
        Me.lblGraph02_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_9.Location = New System.Drawing.Point(18, 41)
        Me.lblGraph02_9.Name = "lblGraph02_9"
        Me.lblGraph02_9.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_9.TabIndex = 15
        Me.lblGraph02_9.Text = "9"
        Me.lblGraph02_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_8
        '
        Me.lblGraph02_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_8.Location = New System.Drawing.Point(18, 70)
        Me.lblGraph02_8.Name = "lblGraph02_8"
        Me.lblGraph02_8.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_8.TabIndex = 12
        Me.lblGraph02_8.Text = "8"
        Me.lblGraph02_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_7
        '
        Me.lblGraph02_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_7.Location = New System.Drawing.Point(18, 99)
        Me.lblGraph02_7.Name = "lblGraph02_7"
        Me.lblGraph02_7.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_7.TabIndex = 9
        Me.lblGraph02_7.Text = "7"
        Me.lblGraph02_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_6
        '
        Me.lblGraph02_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_6.Location = New System.Drawing.Point(18, 124)
        Me.lblGraph02_6.Name = "lblGraph02_6"
        Me.lblGraph02_6.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_6.TabIndex = 10
        Me.lblGraph02_6.Text = "6"
        Me.lblGraph02_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_5
        '
        Me.lblGraph02_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_5.Location = New System.Drawing.Point(18, 152)
        Me.lblGraph02_5.Name = "lblGraph02_5"
        Me.lblGraph02_5.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_5.TabIndex = 11
        Me.lblGraph02_5.Text = "5"
        Me.lblGraph02_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_3
        '
        Me.lblGraph02_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_3.Location = New System.Drawing.Point(18, 198)
        Me.lblGraph02_3.Name = "lblGraph02_3"
        Me.lblGraph02_3.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_3.TabIndex = 8
        Me.lblGraph02_3.Text = "3"
        Me.lblGraph02_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_2
        '
        Me.lblGraph02_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_2.Location = New System.Drawing.Point(18, 225)
        Me.lblGraph02_2.Name = "lblGraph02_2"
        Me.lblGraph02_2.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_2.TabIndex = 7
        Me.lblGraph02_2.Text = "2"
        Me.lblGraph02_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_1
        '
        Me.lblGraph02_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_1.Location = New System.Drawing.Point(18, 248)
        Me.lblGraph02_1.Name = "lblGraph02_1"
        Me.lblGraph02_1.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_1.TabIndex = 6
        Me.lblGraph02_1.Text = "1"
        Me.lblGraph02_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph02_0
        '
        Me.lblGraph02_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_0.Location = New System.Drawing.Point(18, 273)
        Me.lblGraph02_0.Name = "lblGraph02_0"
        Me.lblGraph02_0.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_0.TabIndex = 5
        Me.lblGraph02_0.Text = "0"
        Me.lblGraph02_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph02
        '
        Me.picGraph02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph02.Location = New System.Drawing.Point(59, 16)
        Me.picGraph02.Name = "picGraph02"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
