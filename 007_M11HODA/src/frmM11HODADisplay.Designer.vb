Partial Class frmM11HODADisplay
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM11HODADisplay))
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
        Me.MnuDetectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDetector1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDetector2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLogger = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrLED_RX = New System.Windows.Forms.Timer()
        Me.tmrBlink = New System.Windows.Forms.Timer()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.fraO2Level = New System.Windows.Forms.GroupBox()
        Me.lblO2Level = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.lblGraph01_12 = New System.Windows.Forms.Label()
        Me.lblGraph01_11 = New System.Windows.Forms.Label()
        Me.lblGraph01_10 = New System.Windows.Forms.Label()
        Me.lblGraph01_9 = New System.Windows.Forms.Label()
        Me.lblGraph01_8 = New System.Windows.Forms.Label()
        Me.lblGraph01_7 = New System.Windows.Forms.Label()
        Me.lblGraph01_6 = New System.Windows.Forms.Label()
        Me.lblGraph01_5 = New System.Windows.Forms.Label()
        Me.lblGraph01_4 = New System.Windows.Forms.Label()
        Me.lblGraph01_3 = New System.Windows.Forms.Label()
        Me.lblGraph01_2 = New System.Windows.Forms.Label()
        Me.lblGraph01_1 = New System.Windows.Forms.Label()
        Me.picGraph01 = New System.Windows.Forms.PictureBox()
        Me.lblGraph01_0 = New System.Windows.Forms.Label()
        Me.picGraph01Disabled = New System.Windows.Forms.PictureBox()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.fraAirFlow01 = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow01 = New System.Windows.Forms.Label()
        Me.fraGauge01 = New System.Windows.Forms.Panel()
        Me.lblGauge01_2 = New System.Windows.Forms.Label()
        Me.lblGauge01_1 = New System.Windows.Forms.Label()
        Me.lblGauge01_0 = New System.Windows.Forms.Label()
        Me.picGauge01 = New System.Windows.Forms.PictureBox()
        Me.fraO2Sensor = New System.Windows.Forms.GroupBox()
        Me.lblO2Range = New System.Windows.Forms.Label()
        Me.lblO2RangeD = New System.Windows.Forms.Label()
        Me.lblO2MeasureOff = New System.Windows.Forms.Label()
        Me.picO2MeasureOff = New System.Windows.Forms.PictureBox()
        Me.lblHeatingUpTime = New System.Windows.Forms.Label()
        Me.lblHeatingUp = New System.Windows.Forms.Label()
        Me.lblLEDNormalOperation = New System.Windows.Forms.Label()
        Me.picLEDNormalOperation = New System.Windows.Forms.PictureBox()
        Me.picHeatingUp = New System.Windows.Forms.PictureBox()
        Me.fraAirFlow = New System.Windows.Forms.GroupBox()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.fraRelays = New System.Windows.Forms.GroupBox()
        Me.lblRelayFault = New System.Windows.Forms.Label()
        Me.fraStatus = New System.Windows.Forms.GroupBox()
        Me.lblLEDFault = New System.Windows.Forms.Label()
        Me.lblLEDPower = New System.Windows.Forms.Label()
        Me.picFault = New System.Windows.Forms.PictureBox()
        Me.picPower = New System.Windows.Forms.PictureBox()
        Me.picLEDPower = New System.Windows.Forms.PictureBox()
        Me.picLEDFault = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSoftwareD = New System.Windows.Forms.Label()
        Me.lblSoftware = New System.Windows.Forms.Label()
        Me.fraMessages = New System.Windows.Forms.GroupBox()
        Me.lblErrAirflowTooSmall = New System.Windows.Forms.Label()
        Me.lblErrAirflowTooLarge = New System.Windows.Forms.Label()
        Me.picErrAirflowTooLarge = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowLimit = New System.Windows.Forms.Label()
        Me.lblErrAirflowMeasurementDamaged = New System.Windows.Forms.Label()
        Me.picErrAirflowLimit = New System.Windows.Forms.PictureBox()
        Me.picErrAirflowMeasurementDamaged = New System.Windows.Forms.PictureBox()
        Me.picErrAirflowTooSmall = New System.Windows.Forms.PictureBox()
        Me.lblErrAirPressure = New System.Windows.Forms.Label()
        Me.picErrAirPressure = New System.Windows.Forms.PictureBox()
        Me.lblErrO2Measurement = New System.Windows.Forms.Label()
        Me.lblErrO2measurementDamaged = New System.Windows.Forms.Label()
        Me.picErrO2Measurement = New System.Windows.Forms.PictureBox()
        Me.lblErrProgramFault = New System.Windows.Forms.Label()
        Me.picErrO2measurementDamaged = New System.Windows.Forms.PictureBox()
        Me.picErrProgramFault = New System.Windows.Forms.PictureBox()
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox()
        Me.btnMessagesReset = New System.Windows.Forms.Button()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblConnector = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblAirflowInit = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblAirflowThreshold = New System.Windows.Forms.Label()
        Me.picDIL_1 = New System.Windows.Forms.PictureBox()
        Me.lblAirflowThresholdD = New System.Windows.Forms.Label()
        Me.picDIL_Off = New System.Windows.Forms.PictureBox()
        Me.picDIL_2 = New System.Windows.Forms.PictureBox()
        Me.lblFaultDelay = New System.Windows.Forms.Label()
        Me.picDIL_On = New System.Windows.Forms.PictureBox()
        Me.picDIL_3 = New System.Windows.Forms.PictureBox()
        Me.lblFaultDelayD = New System.Windows.Forms.Label()
        Me.picDIL_0 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblSerialDeviceD = New System.Windows.Forms.Label()
        Me.lblSerialDevice = New System.Windows.Forms.Label()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.picHelpMnu = New System.Windows.Forms.PictureBox()
        Me.mnuMenu.SuspendLayout()
        Me.fraO2Level.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraAirFlow01.SuspendLayout()
        Me.fraGauge01.SuspendLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraO2Sensor.SuspendLayout()
        CType(Me.picO2MeasureOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDNormalOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeatingUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAirFlow.SuspendLayout()
        Me.fraRelays.SuspendLayout()
        Me.fraStatus.SuspendLayout()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraMessages.SuspendLayout()
        CType(Me.picErrAirflowTooLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowMeasurementDamaged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrO2Measurement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrO2measurementDamaged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesReset.SuspendLayout()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDIL_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuDetectorToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuAddOnToolStripMenuItem, Me.MnuLogger})
        Me.mnuMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(561, 24)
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
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem, Me.MnuTemperatureToolStripMenuItem})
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
        'MnuLogger
        '
        Me.MnuLogger.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLoggerShowToolStripMenuItem})
        Me.MnuLogger.Name = "MnuLogger"
        Me.MnuLogger.Size = New System.Drawing.Size(56, 20)
        Me.MnuLogger.Text = "Logger"
        Me.MnuLogger.Visible = False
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
        'fraO2Level
        '
        Me.fraO2Level.Controls.Add(Me.lblO2Level)
        Me.fraO2Level.Controls.Add(Me.fraGraph01)
        Me.fraO2Level.Location = New System.Drawing.Point(8, 8)
        Me.fraO2Level.Name = "fraO2Level"
        Me.HelpProvider1.SetShowHelp(Me.fraO2Level, True)
        Me.fraO2Level.Size = New System.Drawing.Size(156, 362)
        Me.fraO2Level.TabIndex = 51
        Me.fraO2Level.TabStop = False
        Me.fraO2Level.Text = "Sauerstoffgehalt"
        '
        'lblO2Level
        '
        Me.lblO2Level.BackColor = System.Drawing.Color.White
        Me.lblO2Level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblO2Level.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblO2Level.Location = New System.Drawing.Point(36, 330)
        Me.lblO2Level.Name = "lblO2Level"
        Me.HelpProvider1.SetShowHelp(Me.lblO2Level, True)
        Me.lblO2Level.Size = New System.Drawing.Size(87, 18)
        Me.lblO2Level.TabIndex = 12
        Me.lblO2Level.Text = "0"
        Me.lblO2Level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.lblGraph01_12)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_11)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_10)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_9)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_8)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_7)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_6)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_5)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_4)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_3)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_2)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_1)
        Me.fraGraph01.Controls.Add(Me.picGraph01)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_0)
        Me.fraGraph01.Controls.Add(Me.picGraph01Disabled)
        Me.fraGraph01.Location = New System.Drawing.Point(32, 19)
        Me.fraGraph01.Name = "fraGraph01"
        Me.HelpProvider1.SetShowHelp(Me.fraGraph01, True)
        Me.fraGraph01.Size = New System.Drawing.Size(88, 304)
        Me.fraGraph01.TabIndex = 11
        '
        'lblGraph01_12
        '
        Me.lblGraph01_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_12.Location = New System.Drawing.Point(5, 10)
        Me.lblGraph01_12.Name = "lblGraph01_12"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_12, True)
        Me.lblGraph01_12.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_12.TabIndex = 7
        Me.lblGraph01_12.Text = "22"
        Me.lblGraph01_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_11
        '
        Me.lblGraph01_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_11.Location = New System.Drawing.Point(5, 32)
        Me.lblGraph01_11.Name = "lblGraph01_11"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_11, True)
        Me.lblGraph01_11.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_11.TabIndex = 6
        Me.lblGraph01_11.Text = "21"
        Me.lblGraph01_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_10
        '
        Me.lblGraph01_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_10.Location = New System.Drawing.Point(5, 55)
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_10, True)
        Me.lblGraph01_10.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_10.TabIndex = 5
        Me.lblGraph01_10.Text = "20"
        Me.lblGraph01_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_9
        '
        Me.lblGraph01_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_9.Location = New System.Drawing.Point(5, 77)
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_9, True)
        Me.lblGraph01_9.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_9.TabIndex = 5
        Me.lblGraph01_9.Text = "19"
        Me.lblGraph01_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_8
        '
        Me.lblGraph01_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_8.Location = New System.Drawing.Point(5, 101)
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_8, True)
        Me.lblGraph01_8.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_8.TabIndex = 5
        Me.lblGraph01_8.Text = "18"
        Me.lblGraph01_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_7
        '
        Me.lblGraph01_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_7.Location = New System.Drawing.Point(5, 124)
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_7, True)
        Me.lblGraph01_7.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_7.TabIndex = 5
        Me.lblGraph01_7.Text = "17"
        Me.lblGraph01_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_6
        '
        Me.lblGraph01_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_6.Location = New System.Drawing.Point(5, 146)
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_6, True)
        Me.lblGraph01_6.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_6.TabIndex = 5
        Me.lblGraph01_6.Text = "16"
        Me.lblGraph01_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_5
        '
        Me.lblGraph01_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_5.Location = New System.Drawing.Point(5, 168)
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_5, True)
        Me.lblGraph01_5.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_5.TabIndex = 5
        Me.lblGraph01_5.Text = "15"
        Me.lblGraph01_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_4
        '
        Me.lblGraph01_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_4.Location = New System.Drawing.Point(5, 191)
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_4, True)
        Me.lblGraph01_4.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_4.TabIndex = 5
        Me.lblGraph01_4.Text = "14"
        Me.lblGraph01_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_3
        '
        Me.lblGraph01_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_3.Location = New System.Drawing.Point(5, 216)
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_3, True)
        Me.lblGraph01_3.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_3.TabIndex = 5
        Me.lblGraph01_3.Text = "13"
        Me.lblGraph01_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_2
        '
        Me.lblGraph01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_2.Location = New System.Drawing.Point(5, 236)
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_2, True)
        Me.lblGraph01_2.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_2.TabIndex = 5
        Me.lblGraph01_2.Text = "12"
        Me.lblGraph01_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph01_1
        '
        Me.lblGraph01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_1.Location = New System.Drawing.Point(5, 256)
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_1, True)
        Me.lblGraph01_1.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_1.TabIndex = 5
        Me.lblGraph01_1.Text = "11"
        Me.lblGraph01_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph01
        '
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01.Location = New System.Drawing.Point(37, 16)
        Me.picGraph01.Name = "picGraph01"
        Me.HelpProvider1.SetShowHelp(Me.picGraph01, True)
        Me.picGraph01.Size = New System.Drawing.Size(23, 270)
        Me.picGraph01.TabIndex = 4
        Me.picGraph01.TabStop = False
        '
        'lblGraph01_0
        '
        Me.lblGraph01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_0.Location = New System.Drawing.Point(5, 275)
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_0, True)
        Me.lblGraph01_0.Size = New System.Drawing.Size(22, 13)
        Me.lblGraph01_0.TabIndex = 4
        Me.lblGraph01_0.Text = "10"
        Me.lblGraph01_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph01Disabled
        '
        Me.picGraph01Disabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01Disabled.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01Disabled.Location = New System.Drawing.Point(65, 280)
        Me.picGraph01Disabled.Name = "picGraph01Disabled"
        Me.HelpProvider1.SetShowHelp(Me.picGraph01Disabled, True)
        Me.picGraph01Disabled.Size = New System.Drawing.Size(23, 24)
        Me.picGraph01Disabled.TabIndex = 31
        Me.picGraph01Disabled.TabStop = False
        Me.picGraph01Disabled.Visible = False
        '
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(46, 445)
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
        Me.TabControl1.Location = New System.Drawing.Point(8, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(547, 405)
        Me.TabControl1.TabIndex = 84
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraO2Level)
        Me.TabPage1.Controls.Add(Me.fraAirFlow01)
        Me.TabPage1.Controls.Add(Me.fraO2Sensor)
        Me.TabPage1.Controls.Add(Me.fraAirFlow)
        Me.TabPage1.Controls.Add(Me.fraRelays)
        Me.TabPage1.Controls.Add(Me.fraStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(539, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraAirFlow01
        '
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        Me.fraAirFlow01.Location = New System.Drawing.Point(377, 8)
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.fraAirFlow01.Size = New System.Drawing.Size(156, 362)
        Me.fraAirFlow01.TabIndex = 50
        Me.fraAirFlow01.TabStop = False
        Me.fraAirFlow01.Text = "Luftstrom"
        '
        'lblAirFlow01
        '
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow01.Location = New System.Drawing.Point(36, 330)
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
        Me.fraGauge01.Location = New System.Drawing.Point(49, 19)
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
        'fraO2Sensor
        '
        Me.fraO2Sensor.Controls.Add(Me.lblO2Range)
        Me.fraO2Sensor.Controls.Add(Me.lblO2RangeD)
        Me.fraO2Sensor.Controls.Add(Me.lblO2MeasureOff)
        Me.fraO2Sensor.Controls.Add(Me.picO2MeasureOff)
        Me.fraO2Sensor.Controls.Add(Me.lblHeatingUpTime)
        Me.fraO2Sensor.Controls.Add(Me.lblHeatingUp)
        Me.fraO2Sensor.Controls.Add(Me.lblLEDNormalOperation)
        Me.fraO2Sensor.Controls.Add(Me.picLEDNormalOperation)
        Me.fraO2Sensor.Controls.Add(Me.picHeatingUp)
        Me.fraO2Sensor.Location = New System.Drawing.Point(170, 124)
        Me.fraO2Sensor.Name = "fraO2Sensor"
        Me.fraO2Sensor.Size = New System.Drawing.Size(201, 126)
        Me.fraO2Sensor.TabIndex = 47
        Me.fraO2Sensor.TabStop = False
        Me.fraO2Sensor.Text = "Sauerstoffsensor"
        '
        'lblO2Range
        '
        Me.lblO2Range.AutoSize = True
        Me.lblO2Range.Location = New System.Drawing.Point(89, 100)
        Me.lblO2Range.Name = "lblO2Range"
        Me.lblO2Range.Size = New System.Drawing.Size(13, 13)
        Me.lblO2Range.TabIndex = 72
        Me.lblO2Range.Text = "0"
        '
        'lblO2RangeD
        '
        Me.lblO2RangeD.Location = New System.Drawing.Point(2, 100)
        Me.lblO2RangeD.Name = "lblO2RangeD"
        Me.lblO2RangeD.Size = New System.Drawing.Size(86, 13)
        Me.lblO2RangeD.TabIndex = 71
        Me.lblO2RangeD.Text = "Messbereich"
        Me.lblO2RangeD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblO2MeasureOff
        '
        Me.lblO2MeasureOff.AutoSize = True
        Me.lblO2MeasureOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblO2MeasureOff.Location = New System.Drawing.Point(89, 75)
        Me.lblO2MeasureOff.Name = "lblO2MeasureOff"
        Me.lblO2MeasureOff.Size = New System.Drawing.Size(25, 13)
        Me.lblO2MeasureOff.TabIndex = 70
        Me.lblO2MeasureOff.Text = "Aus"
        '
        'picO2MeasureOff
        '
        Me.picO2MeasureOff.BackColor = System.Drawing.Color.White
        Me.picO2MeasureOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picO2MeasureOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picO2MeasureOff.Location = New System.Drawing.Point(57, 76)
        Me.picO2MeasureOff.Name = "picO2MeasureOff"
        Me.picO2MeasureOff.Size = New System.Drawing.Size(26, 10)
        Me.picO2MeasureOff.TabIndex = 69
        Me.picO2MeasureOff.TabStop = False
        '
        'lblHeatingUpTime
        '
        Me.lblHeatingUpTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeatingUpTime.Location = New System.Drawing.Point(11, 49)
        Me.lblHeatingUpTime.Name = "lblHeatingUpTime"
        Me.lblHeatingUpTime.Size = New System.Drawing.Size(40, 15)
        Me.lblHeatingUpTime.TabIndex = 68
        Me.lblHeatingUpTime.Text = "0"
        Me.lblHeatingUpTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHeatingUp
        '
        Me.lblHeatingUp.AutoSize = True
        Me.lblHeatingUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeatingUp.Location = New System.Drawing.Point(89, 50)
        Me.lblHeatingUp.Name = "lblHeatingUp"
        Me.lblHeatingUp.Size = New System.Drawing.Size(71, 13)
        Me.lblHeatingUp.TabIndex = 24
        Me.lblHeatingUp.Text = "Aufheizphase"
        '
        'lblLEDNormalOperation
        '
        Me.lblLEDNormalOperation.AutoSize = True
        Me.lblLEDNormalOperation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDNormalOperation.Location = New System.Drawing.Point(89, 25)
        Me.lblLEDNormalOperation.Name = "lblLEDNormalOperation"
        Me.lblLEDNormalOperation.Size = New System.Drawing.Size(72, 13)
        Me.lblLEDNormalOperation.TabIndex = 22
        Me.lblLEDNormalOperation.Text = "Normalbetrieb"
        '
        'picLEDNormalOperation
        '
        Me.picLEDNormalOperation.BackColor = System.Drawing.Color.White
        Me.picLEDNormalOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDNormalOperation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDNormalOperation.Location = New System.Drawing.Point(57, 26)
        Me.picLEDNormalOperation.Name = "picLEDNormalOperation"
        Me.picLEDNormalOperation.Size = New System.Drawing.Size(26, 10)
        Me.picLEDNormalOperation.TabIndex = 16
        Me.picLEDNormalOperation.TabStop = False
        '
        'picHeatingUp
        '
        Me.picHeatingUp.BackColor = System.Drawing.Color.White
        Me.picHeatingUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHeatingUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picHeatingUp.Location = New System.Drawing.Point(57, 51)
        Me.picHeatingUp.Name = "picHeatingUp"
        Me.picHeatingUp.Size = New System.Drawing.Size(26, 10)
        Me.picHeatingUp.TabIndex = 17
        Me.picHeatingUp.TabStop = False
        '
        'fraAirFlow
        '
        Me.fraAirFlow.Controls.Add(Me.lblTemperature)
        Me.fraAirFlow.Location = New System.Drawing.Point(170, 316)
        Me.fraAirFlow.Name = "fraAirFlow"
        Me.fraAirFlow.Size = New System.Drawing.Size(201, 54)
        Me.fraAirFlow.TabIndex = 49
        Me.fraAirFlow.TabStop = False
        Me.fraAirFlow.Tag = ""
        Me.fraAirFlow.Text = "Luftstrom-Temperatur"
        '
        'lblTemperature
        '
        Me.lblTemperature.BackColor = System.Drawing.Color.White
        Me.lblTemperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature.Location = New System.Drawing.Point(57, 22)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature.TabIndex = 13
        Me.lblTemperature.Text = "0,0 °C"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraRelays
        '
        Me.fraRelays.Controls.Add(Me.lblRelayFault)
        Me.fraRelays.Location = New System.Drawing.Point(170, 256)
        Me.fraRelays.Name = "fraRelays"
        Me.fraRelays.Size = New System.Drawing.Size(201, 54)
        Me.fraRelays.TabIndex = 47
        Me.fraRelays.TabStop = False
        Me.fraRelays.Text = "Relaiszustände"
        '
        'lblRelayFault
        '
        Me.lblRelayFault.BackColor = System.Drawing.Color.White
        Me.lblRelayFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFault.Location = New System.Drawing.Point(57, 22)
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
        Me.fraStatus.Location = New System.Drawing.Point(170, 8)
        Me.fraStatus.Name = "fraStatus"
        Me.fraStatus.Size = New System.Drawing.Size(201, 110)
        Me.fraStatus.TabIndex = 46
        Me.fraStatus.TabStop = False
        Me.fraStatus.Text = "Gerätestatus"
        '
        'lblLEDFault
        '
        Me.lblLEDFault.AutoSize = True
        Me.lblLEDFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault.Location = New System.Drawing.Point(89, 73)
        Me.lblLEDFault.Name = "lblLEDFault"
        Me.lblLEDFault.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault.TabIndex = 24
        Me.lblLEDFault.Text = "Störung"
        '
        'lblLEDPower
        '
        Me.lblLEDPower.AutoSize = True
        Me.lblLEDPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower.Location = New System.Drawing.Point(89, 30)
        Me.lblLEDPower.Name = "lblLEDPower"
        Me.lblLEDPower.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower.TabIndex = 22
        Me.lblLEDPower.Text = "Betrieb"
        '
        'picFault
        '
        Me.picFault.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault.Location = New System.Drawing.Point(17, 62)
        Me.picFault.Name = "picFault"
        Me.picFault.Size = New System.Drawing.Size(32, 32)
        Me.picFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault.TabIndex = 20
        Me.picFault.TabStop = False
        '
        'picPower
        '
        Me.picPower.Image = My.Resources.Resources.PicPower
        Me.picPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower.Location = New System.Drawing.Point(19, 23)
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
        Me.picLEDPower.Location = New System.Drawing.Point(57, 31)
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
        Me.picLEDFault.Location = New System.Drawing.Point(57, 74)
        Me.picLEDFault.Name = "picLEDFault"
        Me.picLEDFault.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault.TabIndex = 17
        Me.picLEDFault.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.fraMessages)
        Me.TabPage2.Controls.Add(Me.fraMessagesReset)
        Me.TabPage2.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(539, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSoftwareD)
        Me.GroupBox1.Controls.Add(Me.lblSoftware)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 321)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(524, 49)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        '
        'lblSoftwareD
        '
        Me.lblSoftwareD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareD.Location = New System.Drawing.Point(259, 21)
        Me.lblSoftwareD.Name = "lblSoftwareD"
        Me.lblSoftwareD.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareD.TabIndex = 61
        Me.lblSoftwareD.Text = "Software-Nummer"
        Me.lblSoftwareD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftware
        '
        Me.lblSoftware.BackColor = System.Drawing.Color.White
        Me.lblSoftware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftware.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftware.Location = New System.Drawing.Point(410, 18)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftware.TabIndex = 60
        Me.lblSoftware.Text = "0"
        Me.lblSoftware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraMessages
        '
        Me.fraMessages.Controls.Add(Me.lblErrAirflowTooSmall)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowTooLarge)
        Me.fraMessages.Controls.Add(Me.picErrAirflowTooLarge)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowLimit)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowMeasurementDamaged)
        Me.fraMessages.Controls.Add(Me.picErrAirflowLimit)
        Me.fraMessages.Controls.Add(Me.picErrAirflowMeasurementDamaged)
        Me.fraMessages.Controls.Add(Me.picErrAirflowTooSmall)
        Me.fraMessages.Controls.Add(Me.lblErrAirPressure)
        Me.fraMessages.Controls.Add(Me.picErrAirPressure)
        Me.fraMessages.Controls.Add(Me.lblErrO2Measurement)
        Me.fraMessages.Controls.Add(Me.lblErrO2measurementDamaged)
        Me.fraMessages.Controls.Add(Me.picErrO2Measurement)
        Me.fraMessages.Controls.Add(Me.lblErrProgramFault)
        Me.fraMessages.Controls.Add(Me.picErrO2measurementDamaged)
        Me.fraMessages.Controls.Add(Me.picErrProgramFault)
        Me.fraMessages.Location = New System.Drawing.Point(7, 8)
        Me.fraMessages.Name = "fraMessages"
        Me.fraMessages.Size = New System.Drawing.Size(524, 242)
        Me.fraMessages.TabIndex = 37
        Me.fraMessages.TabStop = False
        '
        'lblErrAirflowTooSmall
        '
        Me.lblErrAirflowTooSmall.AutoSize = True
        Me.lblErrAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooSmall.Location = New System.Drawing.Point(63, 130)
        Me.lblErrAirflowTooSmall.Name = "lblErrAirflowTooSmall"
        Me.lblErrAirflowTooSmall.Size = New System.Drawing.Size(89, 13)
        Me.lblErrAirflowTooSmall.TabIndex = 55
        Me.lblErrAirflowTooSmall.Text = "Luftstrom zu klein"
        '
        'lblErrAirflowTooLarge
        '
        Me.lblErrAirflowTooLarge.AutoSize = True
        Me.lblErrAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooLarge.Location = New System.Drawing.Point(63, 102)
        Me.lblErrAirflowTooLarge.Name = "lblErrAirflowTooLarge"
        Me.lblErrAirflowTooLarge.Size = New System.Drawing.Size(88, 13)
        Me.lblErrAirflowTooLarge.TabIndex = 53
        Me.lblErrAirflowTooLarge.Text = "Luftstrom zu groß"
        '
        'picErrAirflowTooLarge
        '
        Me.picErrAirflowTooLarge.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooLarge.Location = New System.Drawing.Point(31, 104)
        Me.picErrAirflowTooLarge.Name = "picErrAirflowTooLarge"
        Me.picErrAirflowTooLarge.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooLarge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooLarge.TabIndex = 52
        Me.picErrAirflowTooLarge.TabStop = False
        '
        'lblErrAirflowLimit
        '
        Me.lblErrAirflowLimit.AutoSize = True
        Me.lblErrAirflowLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowLimit.Location = New System.Drawing.Point(63, 157)
        Me.lblErrAirflowLimit.Name = "lblErrAirflowLimit"
        Me.lblErrAirflowLimit.Size = New System.Drawing.Size(171, 13)
        Me.lblErrAirflowLimit.TabIndex = 47
        Me.lblErrAirflowLimit.Text = "Luftstromregler - Grenzwert erreicht"
        '
        'lblErrAirflowMeasurementDamaged
        '
        Me.lblErrAirflowMeasurementDamaged.AutoSize = True
        Me.lblErrAirflowMeasurementDamaged.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowMeasurementDamaged.Location = New System.Drawing.Point(63, 183)
        Me.lblErrAirflowMeasurementDamaged.Name = "lblErrAirflowMeasurementDamaged"
        Me.lblErrAirflowMeasurementDamaged.Size = New System.Drawing.Size(125, 13)
        Me.lblErrAirflowMeasurementDamaged.TabIndex = 51
        Me.lblErrAirflowMeasurementDamaged.Text = "Luftstrommessung defekt"
        '
        'picErrAirflowLimit
        '
        Me.picErrAirflowLimit.BackColor = System.Drawing.Color.White
        Me.picErrAirflowLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowLimit.Location = New System.Drawing.Point(31, 158)
        Me.picErrAirflowLimit.Name = "picErrAirflowLimit"
        Me.picErrAirflowLimit.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit.TabIndex = 46
        Me.picErrAirflowLimit.TabStop = False
        '
        'picErrAirflowMeasurementDamaged
        '
        Me.picErrAirflowMeasurementDamaged.BackColor = System.Drawing.Color.White
        Me.picErrAirflowMeasurementDamaged.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowMeasurementDamaged.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowMeasurementDamaged.Location = New System.Drawing.Point(31, 184)
        Me.picErrAirflowMeasurementDamaged.Name = "picErrAirflowMeasurementDamaged"
        Me.picErrAirflowMeasurementDamaged.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowMeasurementDamaged.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowMeasurementDamaged.TabIndex = 50
        Me.picErrAirflowMeasurementDamaged.TabStop = False
        '
        'picErrAirflowTooSmall
        '
        Me.picErrAirflowTooSmall.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooSmall.Location = New System.Drawing.Point(31, 131)
        Me.picErrAirflowTooSmall.Name = "picErrAirflowTooSmall"
        Me.picErrAirflowTooSmall.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooSmall.TabIndex = 48
        Me.picErrAirflowTooSmall.TabStop = False
        '
        'lblErrAirPressure
        '
        Me.lblErrAirPressure.AutoSize = True
        Me.lblErrAirPressure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure.Location = New System.Drawing.Point(63, 210)
        Me.lblErrAirPressure.Name = "lblErrAirPressure"
        Me.lblErrAirPressure.Size = New System.Drawing.Size(199, 13)
        Me.lblErrAirPressure.TabIndex = 45
        Me.lblErrAirPressure.Text = "Druck außerhalb gültigen Bereichs / Poti"
        '
        'picErrAirPressure
        '
        Me.picErrAirPressure.BackColor = System.Drawing.Color.White
        Me.picErrAirPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirPressure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirPressure.Location = New System.Drawing.Point(31, 211)
        Me.picErrAirPressure.Name = "picErrAirPressure"
        Me.picErrAirPressure.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirPressure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirPressure.TabIndex = 44
        Me.picErrAirPressure.TabStop = False
        '
        'lblErrO2Measurement
        '
        Me.lblErrO2Measurement.AutoSize = True
        Me.lblErrO2Measurement.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrO2Measurement.Location = New System.Drawing.Point(63, 50)
        Me.lblErrO2Measurement.Name = "lblErrO2Measurement"
        Me.lblErrO2Measurement.Size = New System.Drawing.Size(203, 13)
        Me.lblErrO2Measurement.TabIndex = 40
        Me.lblErrO2Measurement.Text = "O2-Messwert außerhalb gültigen Bereichs"
        '
        'lblErrO2measurementDamaged
        '
        Me.lblErrO2measurementDamaged.AutoSize = True
        Me.lblErrO2measurementDamaged.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrO2measurementDamaged.Location = New System.Drawing.Point(63, 76)
        Me.lblErrO2measurementDamaged.Name = "lblErrO2measurementDamaged"
        Me.lblErrO2measurementDamaged.Size = New System.Drawing.Size(100, 13)
        Me.lblErrO2measurementDamaged.TabIndex = 42
        Me.lblErrO2measurementDamaged.Text = "O2-Messung defekt"
        '
        'picErrO2Measurement
        '
        Me.picErrO2Measurement.BackColor = System.Drawing.Color.White
        Me.picErrO2Measurement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrO2Measurement.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrO2Measurement.Location = New System.Drawing.Point(31, 51)
        Me.picErrO2Measurement.Name = "picErrO2Measurement"
        Me.picErrO2Measurement.Size = New System.Drawing.Size(26, 10)
        Me.picErrO2Measurement.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrO2Measurement.TabIndex = 39
        Me.picErrO2Measurement.TabStop = False
        '
        'lblErrProgramFault
        '
        Me.lblErrProgramFault.AutoSize = True
        Me.lblErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrProgramFault.Location = New System.Drawing.Point(63, 24)
        Me.lblErrProgramFault.Name = "lblErrProgramFault"
        Me.lblErrProgramFault.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault.TabIndex = 41
        Me.lblErrProgramFault.Text = "Programmstörung"
        '
        'picErrO2measurementDamaged
        '
        Me.picErrO2measurementDamaged.BackColor = System.Drawing.Color.White
        Me.picErrO2measurementDamaged.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrO2measurementDamaged.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrO2measurementDamaged.Location = New System.Drawing.Point(31, 77)
        Me.picErrO2measurementDamaged.Name = "picErrO2measurementDamaged"
        Me.picErrO2measurementDamaged.Size = New System.Drawing.Size(26, 10)
        Me.picErrO2measurementDamaged.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrO2measurementDamaged.TabIndex = 41
        Me.picErrO2measurementDamaged.TabStop = False
        '
        'picErrProgramFault
        '
        Me.picErrProgramFault.BackColor = System.Drawing.Color.White
        Me.picErrProgramFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrProgramFault.Location = New System.Drawing.Point(31, 25)
        Me.picErrProgramFault.Name = "picErrProgramFault"
        Me.picErrProgramFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrProgramFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrProgramFault.TabIndex = 40
        Me.picErrProgramFault.TabStop = False
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        Me.fraMessagesReset.Location = New System.Drawing.Point(369, 256)
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.fraMessagesReset.Size = New System.Drawing.Size(163, 59)
        Me.fraMessagesReset.TabIndex = 87
        Me.fraMessagesReset.TabStop = False
        Me.fraMessagesReset.Text = "Gespeicherte Meldungen"
        '
        'btnMessagesReset
        '
        Me.btnMessagesReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMessagesReset.Location = New System.Drawing.Point(35, 22)
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.btnMessagesReset.Size = New System.Drawing.Size(100, 25)
        Me.btnMessagesReset.TabIndex = 30
        Me.btnMessagesReset.Text = "Rückstellen"
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(8, 256)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(355, 59)
        Me.fraMessagesLegend.TabIndex = 35
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        '
        'lblErrSavLegend
        '
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(224, 28)
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.lblErrSavLegend.Size = New System.Drawing.Size(106, 13)
        Me.lblErrSavLegend.TabIndex = 29
        Me.lblErrSavLegend.Text = "Meldung gespeichert"
        '
        'picErrSavLegend
        '
        Me.picErrSavLegend.BackColor = System.Drawing.Color.White
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.Image = My.Resources.Resources.MessageSaved
        Me.picErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrSavLegend.Location = New System.Drawing.Point(192, 29)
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
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(539, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.lblConnector)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.lblAirflowInit)
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.lblAirflowThreshold)
        Me.GroupBox2.Controls.Add(Me.picDIL_1)
        Me.GroupBox2.Controls.Add(Me.lblAirflowThresholdD)
        Me.GroupBox2.Controls.Add(Me.picDIL_Off)
        Me.GroupBox2.Controls.Add(Me.picDIL_2)
        Me.GroupBox2.Controls.Add(Me.lblFaultDelay)
        Me.GroupBox2.Controls.Add(Me.picDIL_On)
        Me.GroupBox2.Controls.Add(Me.picDIL_3)
        Me.GroupBox2.Controls.Add(Me.lblFaultDelayD)
        Me.GroupBox2.Controls.Add(Me.picDIL_0)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(524, 362)
        Me.GroupBox2.TabIndex = 86
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sensormodul"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.LineDetector_Small_2
        Me.PictureBox3.Location = New System.Drawing.Point(187, 83)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(31, 99)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 86
        Me.PictureBox3.TabStop = False
        '
        'lblConnector
        '
        Me.lblConnector.Location = New System.Drawing.Point(53, 180)
        Me.lblConnector.Name = "lblConnector"
        Me.lblConnector.Size = New System.Drawing.Size(117, 13)
        Me.lblConnector.TabIndex = 80
        Me.lblConnector.Text = "Elektr. Anschluss"
        Me.lblConnector.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox4.Location = New System.Drawing.Point(259, 93)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 82
        Me.PictureBox4.TabStop = False
        '
        'lblAirflowInit
        '
        Me.lblAirflowInit.Location = New System.Drawing.Point(28, 124)
        Me.lblAirflowInit.Name = "lblAirflowInit"
        Me.lblAirflowInit.Size = New System.Drawing.Size(116, 26)
        Me.lblAirflowInit.TabIndex = 79
        Me.lblAirflowInit.Text = "Taster Luftstrom-Init"
        Me.lblAirflowInit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox5.Location = New System.Drawing.Point(259, 130)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 83
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox6.Location = New System.Drawing.Point(259, 169)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 84
        Me.PictureBox6.TabStop = False
        '
        'lblAirflowThreshold
        '
        Me.lblAirflowThreshold.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold.Location = New System.Drawing.Point(433, 143)
        Me.lblAirflowThreshold.Name = "lblAirflowThreshold"
        Me.lblAirflowThreshold.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold.TabIndex = 66
        Me.lblAirflowThreshold.Text = "0"
        Me.lblAirflowThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picDIL_1
        '
        Me.picDIL_1.Location = New System.Drawing.Point(224, 116)
        Me.picDIL_1.Name = "picDIL_1"
        Me.picDIL_1.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_1.TabIndex = 72
        Me.picDIL_1.TabStop = False
        '
        'lblAirflowThresholdD
        '
        Me.lblAirflowThresholdD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD.Location = New System.Drawing.Point(263, 146)
        Me.lblAirflowThresholdD.Name = "lblAirflowThresholdD"
        Me.lblAirflowThresholdD.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD.TabIndex = 65
        Me.lblAirflowThresholdD.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picDIL_Off
        '
        Me.picDIL_Off.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_Off.Image = My.Resources.Resources.DIL_Off2
        Me.picDIL_Off.Location = New System.Drawing.Point(224, 42)
        Me.picDIL_Off.Name = "picDIL_Off"
        Me.picDIL_Off.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_Off.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_Off.TabIndex = 71
        Me.picDIL_Off.TabStop = False
        '
        'picDIL_2
        '
        Me.picDIL_2.Location = New System.Drawing.Point(224, 136)
        Me.picDIL_2.Name = "picDIL_2"
        Me.picDIL_2.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_2.TabIndex = 73
        Me.picDIL_2.TabStop = False
        '
        'lblFaultDelay
        '
        Me.lblFaultDelay.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay.Location = New System.Drawing.Point(433, 104)
        Me.lblFaultDelay.Name = "lblFaultDelay"
        Me.lblFaultDelay.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay.TabIndex = 68
        Me.lblFaultDelay.Text = "0"
        Me.lblFaultDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picDIL_On
        '
        Me.picDIL_On.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_On.Image = My.Resources.Resources.DIL_On2
        Me.picDIL_On.Location = New System.Drawing.Point(224, 61)
        Me.picDIL_On.Name = "picDIL_On"
        Me.picDIL_On.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_On.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_On.TabIndex = 70
        Me.picDIL_On.TabStop = False
        '
        'picDIL_3
        '
        Me.picDIL_3.Location = New System.Drawing.Point(224, 156)
        Me.picDIL_3.Name = "picDIL_3"
        Me.picDIL_3.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_3.TabIndex = 74
        Me.picDIL_3.TabStop = False
        '
        'lblFaultDelayD
        '
        Me.lblFaultDelayD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD.Location = New System.Drawing.Point(263, 97)
        Me.lblFaultDelayD.Name = "lblFaultDelayD"
        Me.lblFaultDelayD.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD.TabIndex = 67
        Me.lblFaultDelayD.Text = "Störungsverzögerung"
        Me.lblFaultDelayD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picDIL_0
        '
        Me.picDIL_0.Location = New System.Drawing.Point(224, 96)
        Me.picDIL_0.Name = "picDIL_0"
        Me.picDIL_0.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_0.TabIndex = 69
        Me.picDIL_0.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Rectangle_Small
        Me.PictureBox2.Location = New System.Drawing.Point(216, 83)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(41, 99)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.O2_Messzelle
        Me.PictureBox1.Location = New System.Drawing.Point(17, 83)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 198)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'lblSerialDeviceD
        '
        Me.lblSerialDeviceD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDeviceD.Location = New System.Drawing.Point(308, 445)
        Me.lblSerialDeviceD.Name = "lblSerialDeviceD"
        Me.lblSerialDeviceD.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDeviceD.TabIndex = 86
        Me.lblSerialDeviceD.Text = "Seriennummer"
        Me.lblSerialDeviceD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSerialDevice
        '
        Me.lblSerialDevice.BackColor = System.Drawing.Color.White
        Me.lblSerialDevice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDevice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDevice.Location = New System.Drawing.Point(463, 442)
        Me.lblSerialDevice.Name = "lblSerialDevice"
        Me.lblSerialDevice.Size = New System.Drawing.Size(87, 18)
        Me.lblSerialDevice.TabIndex = 85
        Me.lblSerialDevice.Text = "0"
        Me.lblSerialDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(14, 447)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 82
        Me.picLED_RX.TabStop = False
        '
        'picHelpMnu
        '
        Me.picHelpMnu.Location = New System.Drawing.Point(922, 116)
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.picHelpMnu.Size = New System.Drawing.Size(37, 28)
        Me.picHelpMnu.TabIndex = 88
        Me.picHelpMnu.TabStop = False
        '
        'frmM11HODADisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 467)
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.lblSerialDeviceD)
        Me.Controls.Add(Me.lblSerialDevice)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmM11HODADisplay"
        Me.Text = "frmM11HODADisplay"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.fraO2Level.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph01Disabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraAirFlow01.ResumeLayout(False)
        Me.fraGauge01.ResumeLayout(False)
        Me.fraGauge01.PerformLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraO2Sensor.ResumeLayout(False)
        Me.fraO2Sensor.PerformLayout()
        CType(Me.picO2MeasureOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDNormalOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeatingUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirFlow.ResumeLayout(False)
        Me.fraRelays.ResumeLayout(False)
        Me.fraStatus.ResumeLayout(False)
        Me.fraStatus.PerformLayout()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.fraMessages.ResumeLayout(False)
        Me.fraMessages.PerformLayout()
        CType(Me.picErrAirflowTooLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowMeasurementDamaged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirPressure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrO2Measurement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrO2measurementDamaged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
