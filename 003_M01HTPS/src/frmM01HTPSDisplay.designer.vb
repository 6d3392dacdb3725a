Partial Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM01HTPSDisplay))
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
        Me.MnuDetectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDetector1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDetector2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.fraResetAlarm = New System.Windows.Forms.GroupBox()
        Me.btnResetAlarm = New System.Windows.Forms.Button()
        Me.fraAirFlow = New System.Windows.Forms.GroupBox()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.fraRelays = New System.Windows.Forms.GroupBox()
        Me.lblRelayAlarmMain = New System.Windows.Forms.Label()
        Me.lblRelayFault = New System.Windows.Forms.Label()
        Me.fraStatus = New System.Windows.Forms.GroupBox()
        Me.lblLEDFault = New System.Windows.Forms.Label()
        Me.lblLEDPower = New System.Windows.Forms.Label()
        Me.picFault = New System.Windows.Forms.PictureBox()
        Me.picPower = New System.Windows.Forms.PictureBox()
        Me.picLEDPower = New System.Windows.Forms.PictureBox()
        Me.picLEDFault = New System.Windows.Forms.PictureBox()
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
        Me.fraSmokelevel = New System.Windows.Forms.GroupBox()
        Me.lblSmokelevel = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.picGraph01Disabled = New System.Windows.Forms.PictureBox()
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
        Me.fraAirFlow01 = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow01 = New System.Windows.Forms.Label()
        Me.fraGauge01 = New System.Windows.Forms.Panel()
        Me.lblGauge01_2 = New System.Windows.Forms.Label()
        Me.lblGauge01_1 = New System.Windows.Forms.Label()
        Me.lblGauge01_0 = New System.Windows.Forms.Label()
        Me.picGauge01 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.fraMessagesStatus = New System.Windows.Forms.GroupBox()
        Me.lblStatusAirflowTooSmall = New System.Windows.Forms.Label()
        Me.lblStatusAirflowTooLarge = New System.Windows.Forms.Label()
        Me.picStatusAirflowTooSmall = New System.Windows.Forms.PictureBox()
        Me.picStatusAirflowTooLarge = New System.Windows.Forms.PictureBox()
        Me.fraMessages = New System.Windows.Forms.GroupBox()
        Me.lblMesseagesSaved = New System.Windows.Forms.Label()
        Me.btnMessagesReset = New System.Windows.Forms.Button()
        Me.lblErrDetectorDusty = New System.Windows.Forms.Label()
        Me.lblErrAirPressure = New System.Windows.Forms.Label()
        Me.picErrDetectorDusty = New System.Windows.Forms.PictureBox()
        Me.lblErrProgramFault = New System.Windows.Forms.Label()
        Me.picErrAirPressure = New System.Windows.Forms.PictureBox()
        Me.picErrProgramFault = New System.Windows.Forms.PictureBox()
        Me.lblErrDetectorFault = New System.Windows.Forms.Label()
        Me.picErrDetectorFault = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowLimit = New System.Windows.Forms.Label()
        Me.picErrAirflowLimit = New System.Windows.Forms.PictureBox()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.fraDetector = New System.Windows.Forms.GroupBox()
        Me.lblSoftwareD = New System.Windows.Forms.Label()
        Me.lblSoftware = New System.Windows.Forms.Label()
        Me.lblConnector = New System.Windows.Forms.Label()
        Me.lblDiagnosticLED = New System.Windows.Forms.Label()
        Me.lblAirflowInit = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSensitivityD = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSensitivity = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAlarmDelayD = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblAlarmDelay = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAirflowThreshold = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAirflowThresholdD = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFaultDelay = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFaultDelayD = New System.Windows.Forms.Label()
        Me.picDIL_9 = New System.Windows.Forms.PictureBox()
        Me.picDIL_8 = New System.Windows.Forms.PictureBox()
        Me.chkFaultLatch = New System.Windows.Forms.CheckBox()
        Me.picDIL_7 = New System.Windows.Forms.PictureBox()
        Me.lblFaultLatchD = New System.Windows.Forms.Label()
        Me.picDIL_6 = New System.Windows.Forms.PictureBox()
        Me.chkLogicSens = New System.Windows.Forms.CheckBox()
        Me.picDIL_5 = New System.Windows.Forms.PictureBox()
        Me.lblLogicSensD = New System.Windows.Forms.Label()
        Me.picDIL_4 = New System.Windows.Forms.PictureBox()
        Me.picDIL_0 = New System.Windows.Forms.PictureBox()
        Me.picDIL_3 = New System.Windows.Forms.PictureBox()
        Me.picDIL_On = New System.Windows.Forms.PictureBox()
        Me.picDIL_2 = New System.Windows.Forms.PictureBox()
        Me.picDIL_Off = New System.Windows.Forms.PictureBox()
        Me.picDIL_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox()
        Me.lblSerialDeviceD = New System.Windows.Forms.Label()
        Me.lblSerialDevice = New System.Windows.Forms.Label()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.picHelpMnu = New System.Windows.Forms.PictureBox()
        Me.mnuMenu.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraResetAlarm.SuspendLayout()
        Me.fraAirFlow.SuspendLayout()
        Me.fraRelays.SuspendLayout()
        Me.fraStatus.SuspendLayout()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDetectorState01.SuspendLayout()
        Me.fraGraph02.SuspendLayout()
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSmokelevel.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.fraAirFlow01.SuspendLayout()
        Me.fraGauge01.SuspendLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.fraMessagesStatus.SuspendLayout()
        CType(Me.picStatusAirflowTooSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStatusAirflowTooLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessages.SuspendLayout()
        CType(Me.picErrDetectorDusty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.fraDetector.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuDetectorToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuAddOnToolStripMenuItem, Me.MnuLoggerToolStripMenuItem})
        Me.mnuMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(707, 24)
        Me.mnuMenu.TabIndex = 1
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
        Me.MnuLoadToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.openHS
        Me.MnuLoadToolStripMenuItem.Name = "MnuLoadToolStripMenuItem"
        Me.MnuLoadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuLoadToolStripMenuItem.ShowShortcutKeys = False
        Me.MnuLoadToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MnuLoadToolStripMenuItem.Text = "mnuLoad"
        '
        'MnuSaveToolStripMenuItem
        '
        Me.MnuSaveToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.saveHS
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
        Me.MnuCloseToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.Close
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
        Me.MnuCreateToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.NewReportHS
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
        Me.MnuCOMPortToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.Port
        Me.MnuCOMPortToolStripMenuItem.Name = "MnuCOMPortToolStripMenuItem"
        Me.MnuCOMPortToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuCOMPortToolStripMenuItem.Text = "mnuCOMPort"
        '
        'MnuLanguageToolStripMenuItem
        '
        Me.MnuLanguageToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.Globe
        Me.MnuLanguageToolStripMenuItem.Name = "MnuLanguageToolStripMenuItem"
        Me.MnuLanguageToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MnuLanguageToolStripMenuItem.Text = "mnuLanguage"
        '
        'MnuTemperatureToolStripMenuItem
        '
        Me.MnuTemperatureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCelsiusToolStripMenuItem, Me.MnuFahrenheitToolStripMenuItem})
        Me.MnuTemperatureToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.Temperature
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
        Me.MnuUnitsToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.RulerHS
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
        'MnuDetectorToolStripMenuItem
        '
        Me.MnuDetectorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDetector1ToolStripMenuItem, Me.MnuDetector2ToolStripMenuItem})
        Me.MnuDetectorToolStripMenuItem.Name = "MnuDetectorToolStripMenuItem"
        Me.MnuDetectorToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.MnuDetectorToolStripMenuItem.Text = "mnuDetector"
        '
        'MnuDetector1ToolStripMenuItem
        '
        Me.MnuDetector1ToolStripMenuItem.Name = "MnuDetector1ToolStripMenuItem"
        Me.MnuDetector1ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MnuDetector1ToolStripMenuItem.Text = "mnuDetector1"
        '
        'MnuDetector2ToolStripMenuItem
        '
        Me.MnuDetector2ToolStripMenuItem.Name = "MnuDetector2ToolStripMenuItem"
        Me.MnuDetector2ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MnuDetector2ToolStripMenuItem.Text = "mnuDetector2"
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
        Me.MnuInfoToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.Info
        Me.MnuInfoToolStripMenuItem.Name = "MnuInfoToolStripMenuItem"
        Me.MnuInfoToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.MnuInfoToolStripMenuItem.Text = "mnuInfo"
        '
        'MnuHelpToolStripMenuItem1
        '
        Me.MnuHelpToolStripMenuItem1.Image = Global.M01HTPS.My.Resources.Resources.Help
        Me.MnuHelpToolStripMenuItem1.Name = "MnuHelpToolStripMenuItem1"
        Me.MnuHelpToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.MnuHelpToolStripMenuItem1.Text = "mnuHelp"
        '
        'MnuAddOnToolStripMenuItem
        '
        Me.MnuAddOnToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMessagesToolStripMenuItem})
        Me.MnuAddOnToolStripMenuItem.Name = "MnuAddOnToolStripMenuItem"
        Me.MnuAddOnToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.MnuAddOnToolStripMenuItem.Text = "mnuAddOn"
        '
        'MnuMessagesToolStripMenuItem
        '
        Me.MnuMessagesToolStripMenuItem.Name = "MnuMessagesToolStripMenuItem"
        Me.MnuMessagesToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MnuMessagesToolStripMenuItem.Text = "mnuMessages"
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
        Me.MnuLoggerShowToolStripMenuItem.Image = Global.M01HTPS.My.Resources.Resources.RecordHS
        Me.MnuLoggerShowToolStripMenuItem.Name = "MnuLoggerShowToolStripMenuItem"
        Me.MnuLoggerShowToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.MnuLoggerShowToolStripMenuItem.Text = "Anzeigen"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 405)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraResetAlarm)
        Me.TabPage1.Controls.Add(Me.fraAirFlow)
        Me.TabPage1.Controls.Add(Me.fraRelays)
        Me.TabPage1.Controls.Add(Me.fraStatus)
        Me.TabPage1.Controls.Add(Me.fraDetectorState01)
        Me.TabPage1.Controls.Add(Me.fraSmokelevel)
        Me.TabPage1.Controls.Add(Me.fraAirFlow01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(686, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraResetAlarm
        '
        Me.fraResetAlarm.Controls.Add(Me.btnResetAlarm)
        Me.fraResetAlarm.Location = New System.Drawing.Point(199, 232)
        Me.fraResetAlarm.Name = "fraResetAlarm"
        Me.fraResetAlarm.Size = New System.Drawing.Size(183, 68)
        Me.fraResetAlarm.TabIndex = 48
        Me.fraResetAlarm.TabStop = False
        Me.fraResetAlarm.Text = "Alarm und Störung"
        '
        'btnResetAlarm
        '
        Me.btnResetAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm.Location = New System.Drawing.Point(43, 25)
        Me.btnResetAlarm.Name = "btnResetAlarm"
        Me.btnResetAlarm.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm.TabIndex = 31
        Me.btnResetAlarm.Text = "Rückstellen"
        Me.btnResetAlarm.UseVisualStyleBackColor = True
        '
        'fraAirFlow
        '
        Me.fraAirFlow.Controls.Add(Me.lblTemperature)
        Me.fraAirFlow.Location = New System.Drawing.Point(199, 306)
        Me.fraAirFlow.Name = "fraAirFlow"
        Me.fraAirFlow.Size = New System.Drawing.Size(183, 64)
        Me.fraAirFlow.TabIndex = 47
        Me.fraAirFlow.TabStop = False
        Me.fraAirFlow.Text = "Luftstrom-Temperatur"
        '
        'lblTemperature
        '
        Me.lblTemperature.BackColor = System.Drawing.Color.White
        Me.lblTemperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature.Location = New System.Drawing.Point(49, 26)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature.TabIndex = 13
        Me.lblTemperature.Text = "0,0 °C"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraRelays
        '
        Me.fraRelays.Controls.Add(Me.lblRelayAlarmMain)
        Me.fraRelays.Controls.Add(Me.lblRelayFault)
        Me.fraRelays.Location = New System.Drawing.Point(199, 124)
        Me.fraRelays.Name = "fraRelays"
        Me.fraRelays.Size = New System.Drawing.Size(183, 102)
        Me.fraRelays.TabIndex = 46
        Me.fraRelays.TabStop = False
        Me.fraRelays.Text = "Relaiszustände"
        '
        'lblRelayAlarmMain
        '
        Me.lblRelayAlarmMain.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMain.Location = New System.Drawing.Point(49, 29)
        Me.lblRelayAlarmMain.Name = "lblRelayAlarmMain"
        Me.lblRelayAlarmMain.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMain.TabIndex = 19
        Me.lblRelayAlarmMain.Text = "Hauptalarm"
        Me.lblRelayAlarmMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayFault
        '
        Me.lblRelayFault.BackColor = System.Drawing.Color.White
        Me.lblRelayFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFault.Location = New System.Drawing.Point(49, 64)
        Me.lblRelayFault.Name = "lblRelayFault"
        Me.lblRelayFault.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFault.TabIndex = 22
        Me.lblRelayFault.Text = "Störung"
        Me.lblRelayFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraStatus
        '
        Me.fraStatus.Controls.Add(Me.lblLEDFault)
        Me.fraStatus.Controls.Add(Me.lblLEDPower)
        Me.fraStatus.Controls.Add(Me.picFault)
        Me.fraStatus.Controls.Add(Me.picPower)
        Me.fraStatus.Controls.Add(Me.picLEDPower)
        Me.fraStatus.Controls.Add(Me.picLEDFault)
        Me.fraStatus.Location = New System.Drawing.Point(199, 8)
        Me.fraStatus.Name = "fraStatus"
        Me.fraStatus.Size = New System.Drawing.Size(183, 110)
        Me.fraStatus.TabIndex = 45
        Me.fraStatus.TabStop = False
        Me.fraStatus.Text = "Gerätestatus"
        '
        'lblLEDFault
        '
        Me.lblLEDFault.AutoSize = True
        Me.lblLEDFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault.Location = New System.Drawing.Point(107, 74)
        Me.lblLEDFault.Name = "lblLEDFault"
        Me.lblLEDFault.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault.TabIndex = 24
        Me.lblLEDFault.Text = "Störung"
        '
        'lblLEDPower
        '
        Me.lblLEDPower.AutoSize = True
        Me.lblLEDPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower.Location = New System.Drawing.Point(107, 29)
        Me.lblLEDPower.Name = "lblLEDPower"
        Me.lblLEDPower.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower.TabIndex = 22
        Me.lblLEDPower.Text = "Betrieb"
        '
        'picFault
        '
        Me.picFault.Image = Global.M01HTPS.My.Resources.Resources.Symbol_Stoerung
        Me.picFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault.Location = New System.Drawing.Point(33, 63)
        Me.picFault.Name = "picFault"
        Me.picFault.Size = New System.Drawing.Size(32, 32)
        Me.picFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault.TabIndex = 20
        Me.picFault.TabStop = False
        '
        'picPower
        '
        Me.picPower.Image = Global.M01HTPS.My.Resources.Resources.PicPower
        Me.picPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower.Location = New System.Drawing.Point(35, 22)
        Me.picPower.Name = "picPower"
        Me.picPower.Size = New System.Drawing.Size(27, 27)
        Me.picPower.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPower.TabIndex = 19
        Me.picPower.TabStop = False
        '
        'picLEDPower
        '
        Me.picLEDPower.BackColor = System.Drawing.Color.White
        Me.picLEDPower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDPower.Location = New System.Drawing.Point(75, 30)
        Me.picLEDPower.Name = "picLEDPower"
        Me.picLEDPower.Size = New System.Drawing.Size(26, 10)
        Me.picLEDPower.TabIndex = 16
        Me.picLEDPower.TabStop = False
        '
        'picLEDFault
        '
        Me.picLEDFault.BackColor = System.Drawing.Color.White
        Me.picLEDFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDFault.Location = New System.Drawing.Point(75, 75)
        Me.picLEDFault.Name = "picLEDFault"
        Me.picLEDFault.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault.TabIndex = 17
        Me.picLEDFault.TabStop = False
        '
        'fraDetectorState01
        '
        Me.fraDetectorState01.Controls.Add(Me.fraGraph02)
        Me.fraDetectorState01.Controls.Add(Me.lblDetectorState01)
        Me.fraDetectorState01.Location = New System.Drawing.Point(536, 8)
        Me.fraDetectorState01.Name = "fraDetectorState01"
        Me.fraDetectorState01.Size = New System.Drawing.Size(142, 362)
        Me.fraDetectorState01.TabIndex = 44
        Me.fraDetectorState01.TabStop = False
        Me.fraDetectorState01.Text = "Detektorzustand"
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
        Me.HelpProvider1.SetHelpKeyword(Me.picGraph02, "")
        Me.HelpProvider1.SetHelpString(Me.picGraph02, "")
        Me.picGraph02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph02.Location = New System.Drawing.Point(59, 16)
        Me.picGraph02.Name = "picGraph02"
        Me.HelpProvider1.SetShowHelp(Me.picGraph02, True)
        Me.picGraph02.Size = New System.Drawing.Size(23, 270)
        Me.picGraph02.TabIndex = 0
        Me.picGraph02.TabStop = False
        '
        'lblDetectorState01
        '
        Me.lblDetectorState01.BackColor = System.Drawing.Color.White
        Me.lblDetectorState01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDetectorState01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetectorState01.Location = New System.Drawing.Point(29, 324)
        Me.lblDetectorState01.Name = "lblDetectorState01"
        Me.lblDetectorState01.Size = New System.Drawing.Size(87, 18)
        Me.lblDetectorState01.TabIndex = 9
        Me.lblDetectorState01.Text = "0"
        Me.lblDetectorState01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraSmokelevel
        '
        Me.fraSmokelevel.Controls.Add(Me.lblSmokelevel)
        Me.fraSmokelevel.Controls.Add(Me.fraGraph01)
        Me.fraSmokelevel.Location = New System.Drawing.Point(8, 8)
        Me.fraSmokelevel.Name = "fraSmokelevel"
        Me.fraSmokelevel.Size = New System.Drawing.Size(185, 362)
        Me.fraSmokelevel.TabIndex = 43
        Me.fraSmokelevel.TabStop = False
        Me.fraSmokelevel.Text = "Rauchpegel"
        '
        'lblSmokelevel
        '
        Me.lblSmokelevel.BackColor = System.Drawing.Color.White
        Me.lblSmokelevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSmokelevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSmokelevel.Location = New System.Drawing.Point(50, 324)
        Me.lblSmokelevel.Name = "lblSmokelevel"
        Me.lblSmokelevel.Size = New System.Drawing.Size(87, 18)
        Me.lblSmokelevel.TabIndex = 13
        Me.lblSmokelevel.Text = "0"
        Me.lblSmokelevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.picGraph01Disabled)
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
        Me.fraGraph01.Location = New System.Drawing.Point(4, 19)
        Me.fraGraph01.Name = "fraGraph01"
        Me.fraGraph01.Size = New System.Drawing.Size(179, 304)
        Me.fraGraph01.TabIndex = 0
        '
        'picGraph01Disabled
        '
        Me.picGraph01Disabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01Disabled.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01Disabled.Location = New System.Drawing.Point(3, 277)
        Me.picGraph01Disabled.Name = "picGraph01Disabled"
        Me.picGraph01Disabled.Size = New System.Drawing.Size(23, 24)
        Me.picGraph01Disabled.TabIndex = 30
        Me.picGraph01Disabled.TabStop = False
        Me.picGraph01Disabled.Visible = False
        '
        'fraAlarmInfoLevel
        '
        Me.fraAlarmInfoLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmInfoLevel.Controls.Add(Me.lblAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picLEDAlarmInfoLevel)
        Me.fraAlarmInfoLevel.Controls.Add(Me.picAlarmInfoLevelLine)
        Me.fraAlarmInfoLevel.Location = New System.Drawing.Point(95, 134)
        Me.fraAlarmInfoLevel.Name = "fraAlarmInfoLevel"
        Me.fraAlarmInfoLevel.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmInfoLevel.TabIndex = 18
        '
        'lblAlarmInfoLevel
        '
        Me.lblAlarmInfoLevel.AutoSize = True
        Me.lblAlarmInfoLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmInfoLevel.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmInfoLevel.Name = "lblAlarmInfoLevel"
        Me.lblAlarmInfoLevel.Size = New System.Drawing.Size(50, 13)
        Me.lblAlarmInfoLevel.TabIndex = 24
        Me.lblAlarmInfoLevel.Text = "Infoalarm"
        '
        'picAlarmInfoLevel
        '
        Me.picAlarmInfoLevel.Image = Global.M01HTPS.My.Resources.Resources.Symbol_IA
        Me.picAlarmInfoLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevel.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmInfoLevel.Name = "picAlarmInfoLevel"
        Me.picAlarmInfoLevel.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmInfoLevel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmInfoLevel.TabIndex = 4
        Me.picAlarmInfoLevel.TabStop = False
        '
        'picLEDAlarmInfoLevel
        '
        Me.picLEDAlarmInfoLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmInfoLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmInfoLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmInfoLevel.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmInfoLevel.Name = "picLEDAlarmInfoLevel"
        Me.picLEDAlarmInfoLevel.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmInfoLevel.TabIndex = 25
        Me.picLEDAlarmInfoLevel.TabStop = False
        '
        'picAlarmInfoLevelLine
        '
        Me.picAlarmInfoLevelLine.Image = Global.M01HTPS.My.Resources.Resources.LineAlarmLevel
        Me.picAlarmInfoLevelLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevelLine.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmInfoLevelLine.Name = "picAlarmInfoLevelLine"
        Me.picAlarmInfoLevelLine.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmInfoLevelLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmInfoLevelLine.TabIndex = 26
        Me.picAlarmInfoLevelLine.TabStop = False
        '
        'fraAlarmPreLevel
        '
        Me.fraAlarmPreLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmPreLevel.Controls.Add(Me.lblAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picLEDAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.picAlarmPreLevelLine)
        Me.fraAlarmPreLevel.Location = New System.Drawing.Point(95, 77)
        Me.fraAlarmPreLevel.Name = "fraAlarmPreLevel"
        Me.fraAlarmPreLevel.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmPreLevel.TabIndex = 17
        '
        'lblAlarmPreLevel
        '
        Me.lblAlarmPreLevel.AutoSize = True
        Me.lblAlarmPreLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevel.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmPreLevel.Name = "lblAlarmPreLevel"
        Me.lblAlarmPreLevel.Size = New System.Drawing.Size(48, 13)
        Me.lblAlarmPreLevel.TabIndex = 24
        Me.lblAlarmPreLevel.Text = "Voralarm"
        '
        'picAlarmPreLevel
        '
        Me.picAlarmPreLevel.Image = Global.M01HTPS.My.Resources.Resources.Symbol_VA
        Me.picAlarmPreLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevel.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmPreLevel.Name = "picAlarmPreLevel"
        Me.picAlarmPreLevel.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmPreLevel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmPreLevel.TabIndex = 4
        Me.picAlarmPreLevel.TabStop = False
        '
        'picLEDAlarmPreLevel
        '
        Me.picLEDAlarmPreLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmPreLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmPreLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmPreLevel.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmPreLevel.Name = "picLEDAlarmPreLevel"
        Me.picLEDAlarmPreLevel.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmPreLevel.TabIndex = 25
        Me.picLEDAlarmPreLevel.TabStop = False
        '
        'picAlarmPreLevelLine
        '
        Me.picAlarmPreLevelLine.Image = Global.M01HTPS.My.Resources.Resources.LineAlarmLevel
        Me.picAlarmPreLevelLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevelLine.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmPreLevelLine.Name = "picAlarmPreLevelLine"
        Me.picAlarmPreLevelLine.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmPreLevelLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmPreLevelLine.TabIndex = 26
        Me.picAlarmPreLevelLine.TabStop = False
        '
        'fraAlarmLevel
        '
        Me.fraAlarmLevel.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel.Controls.Add(Me.lblAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picLEDAlarmLevel)
        Me.fraAlarmLevel.Controls.Add(Me.picAlarmLevelLine)
        Me.fraAlarmLevel.Location = New System.Drawing.Point(95, 0)
        Me.fraAlarmLevel.Name = "fraAlarmLevel"
        Me.fraAlarmLevel.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmLevel.TabIndex = 16
        '
        'lblAlarmLevel
        '
        Me.lblAlarmLevel.AutoSize = True
        Me.lblAlarmLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmLevel.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmLevel.Name = "lblAlarmLevel"
        Me.lblAlarmLevel.Size = New System.Drawing.Size(61, 13)
        Me.lblAlarmLevel.TabIndex = 24
        Me.lblAlarmLevel.Text = "Hauptalarm"
        '
        'picAlarmLevel
        '
        Me.picAlarmLevel.Image = Global.M01HTPS.My.Resources.Resources.Symbol_HA
        Me.picAlarmLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevel.Location = New System.Drawing.Point(34, 1)
        Me.picAlarmLevel.Name = "picAlarmLevel"
        Me.picAlarmLevel.Size = New System.Drawing.Size(45, 29)
        Me.picAlarmLevel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmLevel.TabIndex = 4
        Me.picAlarmLevel.TabStop = False
        '
        'picLEDAlarmLevel
        '
        Me.picLEDAlarmLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmLevel.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmLevel.Name = "picLEDAlarmLevel"
        Me.picLEDAlarmLevel.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmLevel.TabIndex = 25
        Me.picLEDAlarmLevel.TabStop = False
        '
        'picAlarmLevelLine
        '
        Me.picAlarmLevelLine.Image = Global.M01HTPS.My.Resources.Resources.LineAlarmLevel
        Me.picAlarmLevelLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevelLine.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmLevelLine.Name = "picAlarmLevelLine"
        Me.picAlarmLevelLine.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmLevelLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmLevelLine.TabIndex = 26
        Me.picAlarmLevelLine.TabStop = False
        '
        'lblGraph01_4
        '
        Me.lblGraph01_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_4.Location = New System.Drawing.Point(51, 180)
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.lblGraph01_4.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_4.TabIndex = 13
        Me.lblGraph01_4.Text = "4"
        Me.lblGraph01_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_10
        '
        Me.lblGraph01_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_10.Location = New System.Drawing.Point(3, 14)
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.lblGraph01_10.Size = New System.Drawing.Size(63, 13)
        Me.lblGraph01_10.TabIndex = 14
        Me.lblGraph01_10.Text = "10"
        Me.lblGraph01_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_9
        '
        Me.lblGraph01_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_9.Location = New System.Drawing.Point(51, 41)
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.lblGraph01_9.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_9.TabIndex = 15
        Me.lblGraph01_9.Text = "9"
        Me.lblGraph01_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_8
        '
        Me.lblGraph01_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_8.Location = New System.Drawing.Point(51, 70)
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.lblGraph01_8.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_8.TabIndex = 12
        Me.lblGraph01_8.Text = "8"
        Me.lblGraph01_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_7
        '
        Me.lblGraph01_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_7.Location = New System.Drawing.Point(51, 99)
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.lblGraph01_7.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_7.TabIndex = 9
        Me.lblGraph01_7.Text = "7"
        Me.lblGraph01_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_6
        '
        Me.lblGraph01_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_6.Location = New System.Drawing.Point(51, 124)
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.lblGraph01_6.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_6.TabIndex = 10
        Me.lblGraph01_6.Text = "6"
        Me.lblGraph01_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_5
        '
        Me.lblGraph01_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_5.Location = New System.Drawing.Point(51, 152)
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.lblGraph01_5.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_5.TabIndex = 11
        Me.lblGraph01_5.Text = "5"
        Me.lblGraph01_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_3
        '
        Me.lblGraph01_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_3.Location = New System.Drawing.Point(51, 198)
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.lblGraph01_3.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_3.TabIndex = 8
        Me.lblGraph01_3.Text = "3"
        Me.lblGraph01_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_2
        '
        Me.lblGraph01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_2.Location = New System.Drawing.Point(51, 225)
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.lblGraph01_2.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_2.TabIndex = 7
        Me.lblGraph01_2.Text = "2"
        Me.lblGraph01_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_1
        '
        Me.lblGraph01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_1.Location = New System.Drawing.Point(51, 248)
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.lblGraph01_1.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_1.TabIndex = 6
        Me.lblGraph01_1.Text = "1"
        Me.lblGraph01_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_0
        '
        Me.lblGraph01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_0.Location = New System.Drawing.Point(51, 273)
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.lblGraph01_0.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_0.TabIndex = 5
        Me.lblGraph01_0.Text = "0"
        Me.lblGraph01_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph01
        '
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01.Location = New System.Drawing.Point(72, 16)
        Me.picGraph01.Name = "picGraph01"
        Me.picGraph01.Size = New System.Drawing.Size(23, 270)
        Me.picGraph01.TabIndex = 0
        Me.picGraph01.TabStop = False
        '
        'fraAirFlow01
        '
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        Me.fraAirFlow01.Location = New System.Drawing.Point(388, 8)
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.fraAirFlow01.Size = New System.Drawing.Size(142, 362)
        Me.fraAirFlow01.TabIndex = 42
        Me.fraAirFlow01.TabStop = False
        Me.fraAirFlow01.Text = "Luftstrom"
        '
        'lblAirFlow01
        '
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow01.Location = New System.Drawing.Point(29, 324)
        Me.lblAirFlow01.Name = "lblAirFlow01"
        Me.lblAirFlow01.Size = New System.Drawing.Size(87, 18)
        Me.lblAirFlow01.TabIndex = 9
        Me.lblAirFlow01.Text = "0"
        Me.lblAirFlow01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGauge01
        '
        Me.fraGauge01.Controls.Add(Me.lblGauge01_2)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_1)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_0)
        Me.fraGauge01.Controls.Add(Me.picGauge01)
        Me.fraGauge01.Location = New System.Drawing.Point(28, 19)
        Me.fraGauge01.Name = "fraGauge01"
        Me.fraGauge01.Size = New System.Drawing.Size(99, 304)
        Me.fraGauge01.TabIndex = 0
        '
        'lblGauge01_2
        '
        Me.lblGauge01_2.AutoSize = True
        Me.lblGauge01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_2.Location = New System.Drawing.Point(45, 64)
        Me.lblGauge01_2.Name = "lblGauge01_2"
        Me.lblGauge01_2.Size = New System.Drawing.Size(30, 13)
        Me.lblGauge01_2.TabIndex = 9
        Me.lblGauge01_2.Text = "Max."
        '
        'lblGauge01_1
        '
        Me.lblGauge01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_1.Location = New System.Drawing.Point(45, 147)
        Me.lblGauge01_1.Name = "lblGauge01_1"
        Me.lblGauge01_1.Size = New System.Drawing.Size(51, 30)
        Me.lblGauge01_1.TabIndex = 8
        Me.lblGauge01_1.Text = "Soll"
        '
        'lblGauge01_0
        '
        Me.lblGauge01_0.AutoSize = True
        Me.lblGauge01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_0.Location = New System.Drawing.Point(45, 225)
        Me.lblGauge01_0.Name = "lblGauge01_0"
        Me.lblGauge01_0.Size = New System.Drawing.Size(27, 13)
        Me.lblGauge01_0.TabIndex = 7
        Me.lblGauge01_0.Text = "Min."
        '
        'picGauge01
        '
        Me.picGauge01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGauge01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGauge01.Location = New System.Drawing.Point(16, 16)
        Me.picGauge01.Name = "picGauge01"
        Me.picGauge01.Size = New System.Drawing.Size(23, 270)
        Me.picGauge01.TabIndex = 0
        Me.picGauge01.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fraMessagesStatus)
        Me.TabPage2.Controls.Add(Me.fraMessages)
        Me.TabPage2.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fraMessagesStatus
        '
        Me.fraMessagesStatus.Controls.Add(Me.lblStatusAirflowTooSmall)
        Me.fraMessagesStatus.Controls.Add(Me.lblStatusAirflowTooLarge)
        Me.fraMessagesStatus.Controls.Add(Me.picStatusAirflowTooSmall)
        Me.fraMessagesStatus.Controls.Add(Me.picStatusAirflowTooLarge)
        Me.fraMessagesStatus.Location = New System.Drawing.Point(8, 8)
        Me.fraMessagesStatus.Name = "fraMessagesStatus"
        Me.fraMessagesStatus.Size = New System.Drawing.Size(671, 102)
        Me.fraMessagesStatus.TabIndex = 37
        Me.fraMessagesStatus.TabStop = False
        Me.fraMessagesStatus.Text = "Statusmeldungen"
        '
        'lblStatusAirflowTooSmall
        '
        Me.lblStatusAirflowTooSmall.AutoSize = True
        Me.lblStatusAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStatusAirflowTooSmall.Location = New System.Drawing.Point(63, 63)
        Me.lblStatusAirflowTooSmall.Name = "lblStatusAirflowTooSmall"
        Me.lblStatusAirflowTooSmall.Size = New System.Drawing.Size(89, 13)
        Me.lblStatusAirflowTooSmall.TabIndex = 46
        Me.lblStatusAirflowTooSmall.Text = "Luftstrom zu klein"
        '
        'lblStatusAirflowTooLarge
        '
        Me.lblStatusAirflowTooLarge.AutoSize = True
        Me.lblStatusAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStatusAirflowTooLarge.Location = New System.Drawing.Point(63, 36)
        Me.lblStatusAirflowTooLarge.Name = "lblStatusAirflowTooLarge"
        Me.lblStatusAirflowTooLarge.Size = New System.Drawing.Size(88, 13)
        Me.lblStatusAirflowTooLarge.TabIndex = 44
        Me.lblStatusAirflowTooLarge.Text = "Luftstrom zu groß"
        '
        'picStatusAirflowTooSmall
        '
        Me.picStatusAirflowTooSmall.BackColor = System.Drawing.Color.White
        Me.picStatusAirflowTooSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picStatusAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStatusAirflowTooSmall.Location = New System.Drawing.Point(31, 64)
        Me.picStatusAirflowTooSmall.Name = "picStatusAirflowTooSmall"
        Me.picStatusAirflowTooSmall.Size = New System.Drawing.Size(26, 10)
        Me.picStatusAirflowTooSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusAirflowTooSmall.TabIndex = 45
        Me.picStatusAirflowTooSmall.TabStop = False
        '
        'picStatusAirflowTooLarge
        '
        Me.picStatusAirflowTooLarge.BackColor = System.Drawing.Color.White
        Me.picStatusAirflowTooLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picStatusAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStatusAirflowTooLarge.Location = New System.Drawing.Point(31, 37)
        Me.picStatusAirflowTooLarge.Name = "picStatusAirflowTooLarge"
        Me.picStatusAirflowTooLarge.Size = New System.Drawing.Size(26, 10)
        Me.picStatusAirflowTooLarge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusAirflowTooLarge.TabIndex = 43
        Me.picStatusAirflowTooLarge.TabStop = False
        '
        'fraMessages
        '
        Me.fraMessages.Controls.Add(Me.lblMesseagesSaved)
        Me.fraMessages.Controls.Add(Me.btnMessagesReset)
        Me.fraMessages.Controls.Add(Me.lblErrDetectorDusty)
        Me.fraMessages.Controls.Add(Me.lblErrAirPressure)
        Me.fraMessages.Controls.Add(Me.picErrDetectorDusty)
        Me.fraMessages.Controls.Add(Me.lblErrProgramFault)
        Me.fraMessages.Controls.Add(Me.picErrAirPressure)
        Me.fraMessages.Controls.Add(Me.picErrProgramFault)
        Me.fraMessages.Controls.Add(Me.lblErrDetectorFault)
        Me.fraMessages.Controls.Add(Me.picErrDetectorFault)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowLimit)
        Me.fraMessages.Controls.Add(Me.picErrAirflowLimit)
        Me.fraMessages.Location = New System.Drawing.Point(8, 116)
        Me.fraMessages.Name = "fraMessages"
        Me.fraMessages.Size = New System.Drawing.Size(671, 189)
        Me.fraMessages.TabIndex = 36
        Me.fraMessages.TabStop = False
        Me.fraMessages.Text = "Störungsmeldungen"
        '
        'lblMesseagesSaved
        '
        Me.lblMesseagesSaved.Location = New System.Drawing.Point(433, 116)
        Me.lblMesseagesSaved.Name = "lblMesseagesSaved"
        Me.lblMesseagesSaved.Size = New System.Drawing.Size(215, 13)
        Me.lblMesseagesSaved.TabIndex = 43
        Me.lblMesseagesSaved.Text = "Gespeicherte Störungsmeldungen"
        Me.lblMesseagesSaved.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnMessagesReset
        '
        Me.btnMessagesReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMessagesReset.Location = New System.Drawing.Point(548, 137)
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.btnMessagesReset.Size = New System.Drawing.Size(100, 25)
        Me.btnMessagesReset.TabIndex = 30
        Me.btnMessagesReset.Text = "Rückstellen"
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'lblErrDetectorDusty
        '
        Me.lblErrDetectorDusty.AutoSize = True
        Me.lblErrDetectorDusty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorDusty.Location = New System.Drawing.Point(63, 90)
        Me.lblErrDetectorDusty.Name = "lblErrDetectorDusty"
        Me.lblErrDetectorDusty.Size = New System.Drawing.Size(136, 13)
        Me.lblErrDetectorDusty.TabIndex = 40
        Me.lblErrDetectorDusty.Text = "Detektormodul verschmutzt"
        '
        'lblErrAirPressure
        '
        Me.lblErrAirPressure.AutoSize = True
        Me.lblErrAirPressure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure.Location = New System.Drawing.Point(63, 116)
        Me.lblErrAirPressure.Name = "lblErrAirPressure"
        Me.lblErrAirPressure.Size = New System.Drawing.Size(199, 13)
        Me.lblErrAirPressure.TabIndex = 42
        Me.lblErrAirPressure.Text = "Druck außerhalb gültigen Bereichs / Poti"
        '
        'picErrDetectorDusty
        '
        Me.picErrDetectorDusty.BackColor = System.Drawing.Color.White
        Me.picErrDetectorDusty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorDusty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorDusty.Location = New System.Drawing.Point(31, 91)
        Me.picErrDetectorDusty.Name = "picErrDetectorDusty"
        Me.picErrDetectorDusty.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorDusty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorDusty.TabIndex = 39
        Me.picErrDetectorDusty.TabStop = False
        '
        'lblErrProgramFault
        '
        Me.lblErrProgramFault.AutoSize = True
        Me.lblErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrProgramFault.Location = New System.Drawing.Point(63, 63)
        Me.lblErrProgramFault.Name = "lblErrProgramFault"
        Me.lblErrProgramFault.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault.TabIndex = 41
        Me.lblErrProgramFault.Text = "Programmstörung"
        '
        'picErrAirPressure
        '
        Me.picErrAirPressure.BackColor = System.Drawing.Color.White
        Me.picErrAirPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirPressure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirPressure.Location = New System.Drawing.Point(31, 117)
        Me.picErrAirPressure.Name = "picErrAirPressure"
        Me.picErrAirPressure.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirPressure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirPressure.TabIndex = 41
        Me.picErrAirPressure.TabStop = False
        '
        'picErrProgramFault
        '
        Me.picErrProgramFault.BackColor = System.Drawing.Color.White
        Me.picErrProgramFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrProgramFault.Location = New System.Drawing.Point(31, 64)
        Me.picErrProgramFault.Name = "picErrProgramFault"
        Me.picErrProgramFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrProgramFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrProgramFault.TabIndex = 40
        Me.picErrProgramFault.TabStop = False
        '
        'lblErrDetectorFault
        '
        Me.lblErrDetectorFault.AutoSize = True
        Me.lblErrDetectorFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorFault.Location = New System.Drawing.Point(63, 36)
        Me.lblErrDetectorFault.Name = "lblErrDetectorFault"
        Me.lblErrDetectorFault.Size = New System.Drawing.Size(111, 13)
        Me.lblErrDetectorFault.TabIndex = 27
        Me.lblErrDetectorFault.Text = "Detektormodul gestört"
        '
        'picErrDetectorFault
        '
        Me.picErrDetectorFault.BackColor = System.Drawing.Color.White
        Me.picErrDetectorFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorFault.Location = New System.Drawing.Point(31, 37)
        Me.picErrDetectorFault.Name = "picErrDetectorFault"
        Me.picErrDetectorFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorFault.TabIndex = 26
        Me.picErrDetectorFault.TabStop = False
        '
        'lblErrAirflowLimit
        '
        Me.lblErrAirflowLimit.AutoSize = True
        Me.lblErrAirflowLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowLimit.Location = New System.Drawing.Point(63, 143)
        Me.lblErrAirflowLimit.Name = "lblErrAirflowLimit"
        Me.lblErrAirflowLimit.Size = New System.Drawing.Size(171, 13)
        Me.lblErrAirflowLimit.TabIndex = 25
        Me.lblErrAirflowLimit.Text = "Luftstromregler - Grenzwert erreicht"
        '
        'picErrAirflowLimit
        '
        Me.picErrAirflowLimit.BackColor = System.Drawing.Color.White
        Me.picErrAirflowLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowLimit.Location = New System.Drawing.Point(31, 144)
        Me.picErrAirflowLimit.Name = "picErrAirflowLimit"
        Me.picErrAirflowLimit.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit.TabIndex = 24
        Me.picErrAirflowLimit.TabStop = False
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(8, 311)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(671, 59)
        Me.fraMessagesLegend.TabIndex = 34
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        '
        'lblErrSavLegend
        '
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(381, 28)
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.lblErrSavLegend.Size = New System.Drawing.Size(106, 13)
        Me.lblErrSavLegend.TabIndex = 29
        Me.lblErrSavLegend.Text = "Meldung gespeichert"
        '
        'picErrSavLegend
        '
        Me.picErrSavLegend.BackColor = System.Drawing.Color.White
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.Image = Global.M01HTPS.My.Resources.Resources.MessageSaved
        Me.picErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrSavLegend.Location = New System.Drawing.Point(349, 29)
        Me.picErrSavLegend.Name = "picErrSavLegend"
        Me.picErrSavLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrSavLegend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrSavLegend.TabIndex = 28
        Me.picErrSavLegend.TabStop = False
        '
        'lblErrActLegend
        '
        Me.lblErrActLegend.AutoSize = True
        Me.lblErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrActLegend.Location = New System.Drawing.Point(63, 28)
        Me.lblErrActLegend.Name = "lblErrActLegend"
        Me.lblErrActLegend.Size = New System.Drawing.Size(85, 13)
        Me.lblErrActLegend.TabIndex = 27
        Me.lblErrActLegend.Text = "Meldung liegt an"
        '
        'picErrActLegend
        '
        Me.picErrActLegend.BackColor = System.Drawing.Color.Yellow
        Me.picErrActLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrActLegend.Location = New System.Drawing.Point(31, 29)
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.picErrActLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrActLegend.TabIndex = 26
        Me.picErrActLegend.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.fraDetector)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(686, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'fraDetector
        '
        Me.fraDetector.Controls.Add(Me.lblSoftwareD)
        Me.fraDetector.Controls.Add(Me.lblSoftware)
        Me.fraDetector.Controls.Add(Me.lblConnector)
        Me.fraDetector.Controls.Add(Me.lblDiagnosticLED)
        Me.fraDetector.Controls.Add(Me.lblAirflowInit)
        Me.fraDetector.Controls.Add(Me.PictureBox1)
        Me.fraDetector.Controls.Add(Me.Label10)
        Me.fraDetector.Controls.Add(Me.lblSensitivityD)
        Me.fraDetector.Controls.Add(Me.Label9)
        Me.fraDetector.Controls.Add(Me.lblSensitivity)
        Me.fraDetector.Controls.Add(Me.Label8)
        Me.fraDetector.Controls.Add(Me.Label7)
        Me.fraDetector.Controls.Add(Me.lblAlarmDelayD)
        Me.fraDetector.Controls.Add(Me.Label6)
        Me.fraDetector.Controls.Add(Me.lblAlarmDelay)
        Me.fraDetector.Controls.Add(Me.Label5)
        Me.fraDetector.Controls.Add(Me.Label4)
        Me.fraDetector.Controls.Add(Me.lblAirflowThreshold)
        Me.fraDetector.Controls.Add(Me.Label3)
        Me.fraDetector.Controls.Add(Me.lblAirflowThresholdD)
        Me.fraDetector.Controls.Add(Me.Label2)
        Me.fraDetector.Controls.Add(Me.lblFaultDelay)
        Me.fraDetector.Controls.Add(Me.Label1)
        Me.fraDetector.Controls.Add(Me.lblFaultDelayD)
        Me.fraDetector.Controls.Add(Me.picDIL_9)
        Me.fraDetector.Controls.Add(Me.picDIL_8)
        Me.fraDetector.Controls.Add(Me.chkFaultLatch)
        Me.fraDetector.Controls.Add(Me.picDIL_7)
        Me.fraDetector.Controls.Add(Me.lblFaultLatchD)
        Me.fraDetector.Controls.Add(Me.picDIL_6)
        Me.fraDetector.Controls.Add(Me.chkLogicSens)
        Me.fraDetector.Controls.Add(Me.picDIL_5)
        Me.fraDetector.Controls.Add(Me.lblLogicSensD)
        Me.fraDetector.Controls.Add(Me.picDIL_4)
        Me.fraDetector.Controls.Add(Me.picDIL_0)
        Me.fraDetector.Controls.Add(Me.picDIL_3)
        Me.fraDetector.Controls.Add(Me.picDIL_On)
        Me.fraDetector.Controls.Add(Me.picDIL_2)
        Me.fraDetector.Controls.Add(Me.picDIL_Off)
        Me.fraDetector.Controls.Add(Me.picDIL_1)
        Me.fraDetector.Controls.Add(Me.PictureBox2)
        Me.fraDetector.Controls.Add(Me.PictureBox3)
        Me.fraDetector.Controls.Add(Me.PictureBox10)
        Me.fraDetector.Controls.Add(Me.PictureBox9)
        Me.fraDetector.Controls.Add(Me.PictureBox8)
        Me.fraDetector.Controls.Add(Me.PictureBox7)
        Me.fraDetector.Controls.Add(Me.PictureBox6)
        Me.fraDetector.Controls.Add(Me.PictureBox5)
        Me.fraDetector.Controls.Add(Me.PictureBox4)
        Me.fraDetector.Location = New System.Drawing.Point(8, 8)
        Me.fraDetector.Name = "fraDetector"
        Me.fraDetector.Size = New System.Drawing.Size(671, 362)
        Me.fraDetector.TabIndex = 84
        Me.fraDetector.TabStop = False
        Me.fraDetector.Text = "Detektormodul"
        '
        'lblSoftwareD
        '
        Me.lblSoftwareD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareD.Location = New System.Drawing.Point(394, 327)
        Me.lblSoftwareD.Name = "lblSoftwareD"
        Me.lblSoftwareD.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareD.TabIndex = 59
        Me.lblSoftwareD.Text = "Software-Nummer"
        Me.lblSoftwareD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftware
        '
        Me.lblSoftware.BackColor = System.Drawing.Color.White
        Me.lblSoftware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftware.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftware.Location = New System.Drawing.Point(545, 324)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftware.TabIndex = 58
        Me.lblSoftware.Text = "0"
        Me.lblSoftware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConnector
        '
        Me.lblConnector.Location = New System.Drawing.Point(64, 189)
        Me.lblConnector.Name = "lblConnector"
        Me.lblConnector.Size = New System.Drawing.Size(153, 13)
        Me.lblConnector.TabIndex = 57
        Me.lblConnector.Text = "Elektr. Anschluss"
        Me.lblConnector.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDiagnosticLED
        '
        Me.lblDiagnosticLED.Location = New System.Drawing.Point(61, 134)
        Me.lblDiagnosticLED.Name = "lblDiagnosticLED"
        Me.lblDiagnosticLED.Size = New System.Drawing.Size(156, 13)
        Me.lblDiagnosticLED.TabIndex = 56
        Me.lblDiagnosticLED.Text = "Diagnose-LED"
        Me.lblDiagnosticLED.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAirflowInit
        '
        Me.lblAirflowInit.Location = New System.Drawing.Point(61, 119)
        Me.lblAirflowInit.Name = "lblAirflowInit"
        Me.lblAirflowInit.Size = New System.Drawing.Size(156, 13)
        Me.lblAirflowInit.TabIndex = 55
        Me.lblAirflowInit.Text = "Taster Luftstrom-Init"
        Me.lblAirflowInit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.M01HTPS.My.Resources.Resources.Detector
        Me.PictureBox1.Location = New System.Drawing.Point(38, 59)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 261)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(317, 249)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "0"
        '
        'lblSensitivityD
        '
        Me.lblSensitivityD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD.Location = New System.Drawing.Point(375, 80)
        Me.lblSensitivityD.Name = "lblSensitivityD"
        Me.lblSensitivityD.Size = New System.Drawing.Size(164, 13)
        Me.lblSensitivityD.TabIndex = 3
        Me.lblSensitivityD.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(317, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "9"
        '
        'lblSensitivity
        '
        Me.lblSensitivity.BackColor = System.Drawing.Color.White
        Me.lblSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity.Location = New System.Drawing.Point(545, 77)
        Me.lblSensitivity.Name = "lblSensitivity"
        Me.lblSensitivity.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity.TabIndex = 4
        Me.lblSensitivity.Text = "0,000"
        Me.lblSensitivity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(317, 209)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "7"
        '
        'lblAlarmDelayD
        '
        Me.lblAlarmDelayD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD.Location = New System.Drawing.Point(375, 119)
        Me.lblAlarmDelayD.Name = "lblAlarmDelayD"
        Me.lblAlarmDelayD.Size = New System.Drawing.Size(164, 13)
        Me.lblAlarmDelayD.TabIndex = 7
        Me.lblAlarmDelayD.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(317, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "6"
        '
        'lblAlarmDelay
        '
        Me.lblAlarmDelay.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay.Location = New System.Drawing.Point(545, 116)
        Me.lblAlarmDelay.Name = "lblAlarmDelay"
        Me.lblAlarmDelay.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay.TabIndex = 8
        Me.lblAlarmDelay.Text = "0"
        Me.lblAlarmDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(317, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(317, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "4"
        '
        'lblAirflowThreshold
        '
        Me.lblAirflowThreshold.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold.Location = New System.Drawing.Point(545, 156)
        Me.lblAirflowThreshold.Name = "lblAirflowThreshold"
        Me.lblAirflowThreshold.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold.TabIndex = 15
        Me.lblAirflowThreshold.Text = "0"
        Me.lblAirflowThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(317, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "3"
        '
        'lblAirflowThresholdD
        '
        Me.lblAirflowThresholdD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD.Location = New System.Drawing.Point(375, 159)
        Me.lblAirflowThresholdD.Name = "lblAirflowThresholdD"
        Me.lblAirflowThresholdD.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD.TabIndex = 14
        Me.lblAirflowThresholdD.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(317, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "2"
        '
        'lblFaultDelay
        '
        Me.lblFaultDelay.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay.Location = New System.Drawing.Point(545, 196)
        Me.lblFaultDelay.Name = "lblFaultDelay"
        Me.lblFaultDelay.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay.TabIndex = 23
        Me.lblFaultDelay.Text = "0"
        Me.lblFaultDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(317, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "1"
        '
        'lblFaultDelayD
        '
        Me.lblFaultDelayD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD.Location = New System.Drawing.Point(375, 189)
        Me.lblFaultDelayD.Name = "lblFaultDelayD"
        Me.lblFaultDelayD.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD.TabIndex = 22
        Me.lblFaultDelayD.Text = "Störungsverzögerung"
        Me.lblFaultDelayD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picDIL_9
        '
        Me.picDIL_9.Location = New System.Drawing.Point(336, 249)
        Me.picDIL_9.Name = "picDIL_9"
        Me.picDIL_9.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_9.TabIndex = 42
        Me.picDIL_9.TabStop = False
        '
        'picDIL_8
        '
        Me.picDIL_8.Location = New System.Drawing.Point(336, 229)
        Me.picDIL_8.Name = "picDIL_8"
        Me.picDIL_8.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_8.TabIndex = 41
        Me.picDIL_8.TabStop = False
        '
        'chkFaultLatch
        '
        Me.chkFaultLatch.AutoSize = True
        Me.chkFaultLatch.Enabled = False
        Me.chkFaultLatch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch.Location = New System.Drawing.Point(574, 229)
        Me.chkFaultLatch.Name = "chkFaultLatch"
        Me.chkFaultLatch.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch.TabIndex = 27
        Me.chkFaultLatch.UseVisualStyleBackColor = True
        '
        'picDIL_7
        '
        Me.picDIL_7.Location = New System.Drawing.Point(336, 209)
        Me.picDIL_7.Name = "picDIL_7"
        Me.picDIL_7.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_7.TabIndex = 40
        Me.picDIL_7.TabStop = False
        '
        'lblFaultLatchD
        '
        Me.lblFaultLatchD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD.Location = New System.Drawing.Point(371, 229)
        Me.lblFaultLatchD.Name = "lblFaultLatchD"
        Me.lblFaultLatchD.Size = New System.Drawing.Size(168, 13)
        Me.lblFaultLatchD.TabIndex = 28
        Me.lblFaultLatchD.Text = "Störungsanzeige speichernd"
        Me.lblFaultLatchD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picDIL_6
        '
        Me.picDIL_6.Location = New System.Drawing.Point(336, 189)
        Me.picDIL_6.Name = "picDIL_6"
        Me.picDIL_6.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_6.TabIndex = 39
        Me.picDIL_6.TabStop = False
        '
        'chkLogicSens
        '
        Me.chkLogicSens.AutoSize = True
        Me.chkLogicSens.Enabled = False
        Me.chkLogicSens.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens.Location = New System.Drawing.Point(574, 249)
        Me.chkLogicSens.Name = "chkLogicSens"
        Me.chkLogicSens.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens.TabIndex = 29
        Me.chkLogicSens.UseVisualStyleBackColor = True
        '
        'picDIL_5
        '
        Me.picDIL_5.Location = New System.Drawing.Point(336, 169)
        Me.picDIL_5.Name = "picDIL_5"
        Me.picDIL_5.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_5.TabIndex = 38
        Me.picDIL_5.TabStop = False
        '
        'lblLogicSensD
        '
        Me.lblLogicSensD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD.Location = New System.Drawing.Point(388, 249)
        Me.lblLogicSensD.Name = "lblLogicSensD"
        Me.lblLogicSensD.Size = New System.Drawing.Size(151, 13)
        Me.lblLogicSensD.TabIndex = 30
        Me.lblLogicSensD.Text = "LOGIC·SENS"
        Me.lblLogicSensD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picDIL_4
        '
        Me.picDIL_4.Location = New System.Drawing.Point(336, 149)
        Me.picDIL_4.Name = "picDIL_4"
        Me.picDIL_4.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_4.TabIndex = 37
        Me.picDIL_4.TabStop = False
        '
        'picDIL_0
        '
        Me.picDIL_0.Location = New System.Drawing.Point(336, 69)
        Me.picDIL_0.Name = "picDIL_0"
        Me.picDIL_0.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_0.TabIndex = 31
        Me.picDIL_0.TabStop = False
        '
        'picDIL_3
        '
        Me.picDIL_3.Location = New System.Drawing.Point(336, 129)
        Me.picDIL_3.Name = "picDIL_3"
        Me.picDIL_3.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_3.TabIndex = 36
        Me.picDIL_3.TabStop = False
        '
        'picDIL_On
        '
        Me.picDIL_On.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_On.Image = Global.M01HTPS.My.Resources.Resources.DIL_On2
        Me.picDIL_On.Location = New System.Drawing.Point(336, 37)
        Me.picDIL_On.Name = "picDIL_On"
        Me.picDIL_On.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_On.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_On.TabIndex = 32
        Me.picDIL_On.TabStop = False
        '
        'picDIL_2
        '
        Me.picDIL_2.Location = New System.Drawing.Point(336, 109)
        Me.picDIL_2.Name = "picDIL_2"
        Me.picDIL_2.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_2.TabIndex = 35
        Me.picDIL_2.TabStop = False
        '
        'picDIL_Off
        '
        Me.picDIL_Off.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_Off.Image = Global.M01HTPS.My.Resources.Resources.DIL_Off2
        Me.picDIL_Off.Location = New System.Drawing.Point(336, 18)
        Me.picDIL_Off.Name = "picDIL_Off"
        Me.picDIL_Off.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_Off.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_Off.TabIndex = 33
        Me.picDIL_Off.TabStop = False
        '
        'picDIL_1
        '
        Me.picDIL_1.Location = New System.Drawing.Point(336, 89)
        Me.picDIL_1.Name = "picDIL_1"
        Me.picDIL_1.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_1.TabIndex = 34
        Me.picDIL_1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.M01HTPS.My.Resources.Resources.Rectangle
        Me.PictureBox2.Location = New System.Drawing.Point(311, 59)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(58, 213)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 60
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.M01HTPS.My.Resources.Resources.LineDetector
        Me.PictureBox3.Location = New System.Drawing.Point(263, 58)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(49, 215)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 61
        Me.PictureBox3.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox10.Location = New System.Drawing.Point(371, 264)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 68
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox9.Location = New System.Drawing.Point(371, 244)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 67
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox8.Location = New System.Drawing.Point(371, 223)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 66
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox7.Location = New System.Drawing.Point(371, 183)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 65
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox6.Location = New System.Drawing.Point(371, 144)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 64
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox5.Location = New System.Drawing.Point(371, 103)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 63
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.M01HTPS.My.Resources.Resources.LineHorizontal
        Me.PictureBox4.Location = New System.Drawing.Point(371, 66)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 62
        Me.PictureBox4.TabStop = False
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Location = New System.Drawing.Point(846, 640)
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.fraMessagesReset.Size = New System.Drawing.Size(163, 59)
        Me.fraMessagesReset.TabIndex = 35
        Me.fraMessagesReset.TabStop = False
        Me.fraMessagesReset.Text = "Gespeicherte Meldungen"
        '
        'lblSerialDeviceD
        '
        Me.lblSerialDeviceD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDeviceD.Location = New System.Drawing.Point(458, 444)
        Me.lblSerialDeviceD.Name = "lblSerialDeviceD"
        Me.lblSerialDeviceD.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDeviceD.TabIndex = 83
        Me.lblSerialDeviceD.Text = "Seriennummer"
        Me.lblSerialDeviceD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSerialDevice
        '
        Me.lblSerialDevice.BackColor = System.Drawing.Color.White
        Me.lblSerialDevice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDevice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDevice.Location = New System.Drawing.Point(613, 442)
        Me.lblSerialDevice.Name = "lblSerialDevice"
        Me.lblSerialDevice.Size = New System.Drawing.Size(87, 18)
        Me.lblSerialDevice.TabIndex = 82
        Me.lblSerialDevice.Text = "0"
        Me.lblSerialDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(44, 444)
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.lblLED_RX1.Size = New System.Drawing.Size(49, 13)
        Me.lblLED_RX1.TabIndex = 81
        Me.lblLED_RX1.Text = "Empfang"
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
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(12, 446)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 80
        Me.picLED_RX.TabStop = False
        '
        'picHelpMnu
        '
        Me.picHelpMnu.Location = New System.Drawing.Point(1112, 123)
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.picHelpMnu.Size = New System.Drawing.Size(37, 28)
        Me.picHelpMnu.TabIndex = 88
        Me.picHelpMnu.TabStop = False
        '
        'frmM01HTPSDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 467)
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.lblSerialDeviceD)
        Me.Controls.Add(Me.lblSerialDevice)
        Me.Controls.Add(Me.fraMessagesReset)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMenu
        Me.MaximizeBox = False
        Me.Name = "frmM01HTPSDisplay"
        Me.Text = "frmM01HTPSDisplay"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraResetAlarm.ResumeLayout(False)
        Me.fraAirFlow.ResumeLayout(False)
        Me.fraRelays.ResumeLayout(False)
        Me.fraStatus.ResumeLayout(False)
        Me.fraStatus.PerformLayout()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDetectorState01.ResumeLayout(False)
        Me.fraGraph02.ResumeLayout(False)
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSmokelevel.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.fraAirFlow01.ResumeLayout(False)
        Me.fraGauge01.ResumeLayout(False)
        Me.fraGauge01.PerformLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.fraMessagesStatus.ResumeLayout(False)
        Me.fraMessagesStatus.PerformLayout()
        CType(Me.picStatusAirflowTooSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStatusAirflowTooLarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessages.ResumeLayout(False)
        Me.fraMessages.PerformLayout()
        CType(Me.picErrDetectorDusty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirPressure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.fraDetector.ResumeLayout(False)
        Me.fraDetector.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
