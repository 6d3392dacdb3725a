Partial Class frmGsOsa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGsOsa))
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
        Me.MnuServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuProoftestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuShowLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fraCustomer = New System.Windows.Forms.Panel()
        Me.lblSerialNumberLeg = New System.Windows.Forms.Label()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblManufacturing = New System.Windows.Forms.Label()
        Me.fraTemperature = New System.Windows.Forms.GroupBox()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.fraSensor = New System.Windows.Forms.GroupBox()
        Me.lblO2Range = New System.Windows.Forms.Label()
        Me.lblO2RangeD = New System.Windows.Forms.Label()
        Me.lblLEDCalibration = New System.Windows.Forms.Label()
        Me.lblLEDInitialization = New System.Windows.Forms.Label()
        Me.lblLEDNormalOperation = New System.Windows.Forms.Label()
        Me.picLEDNormalOperation = New System.Windows.Forms.PictureBox()
        Me.picLEDInitialization = New System.Windows.Forms.PictureBox()
        Me.lblInitializationTime = New System.Windows.Forms.Label()
        Me.picLEDCalibration = New System.Windows.Forms.PictureBox()
        Me.fraRelays = New System.Windows.Forms.GroupBox()
        Me.lblRelayAlarm1 = New System.Windows.Forms.Label()
        Me.lblRelayAlarm2 = New System.Windows.Forms.Label()
        Me.lblRelaySignal = New System.Windows.Forms.Label()
        Me.lblRelayFault = New System.Windows.Forms.Label()
        Me.fraStatus = New System.Windows.Forms.GroupBox()
        Me.lblLEDFault = New System.Windows.Forms.Label()
        Me.lblLEDAlarm = New System.Windows.Forms.Label()
        Me.lblLEDPower = New System.Windows.Forms.Label()
        Me.picAlarm = New System.Windows.Forms.PictureBox()
        Me.picFault = New System.Windows.Forms.PictureBox()
        Me.picPower = New System.Windows.Forms.PictureBox()
        Me.picLEDPower = New System.Windows.Forms.PictureBox()
        Me.picLEDFault = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarm = New System.Windows.Forms.PictureBox()
        Me.fraO2Level = New System.Windows.Forms.GroupBox()
        Me.lblO2Level = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.lblGraph01_14 = New System.Windows.Forms.Label()
        Me.lblGraph01_13 = New System.Windows.Forms.Label()
        Me.fraAlarmLevel = New System.Windows.Forms.Panel()
        Me.lblAlarmLevel = New System.Windows.Forms.Label()
        Me.picAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmLevel = New System.Windows.Forms.PictureBox()
        Me.picAlarmLevelLine = New System.Windows.Forms.PictureBox()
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox()
        Me.btnMessagesReset = New System.Windows.Forms.Button()
        Me.fraSerialNumbers = New System.Windows.Forms.GroupBox()
        Me.lblSerialNumberSensorLeg = New System.Windows.Forms.Label()
        Me.lblSoftwareNumberLeg = New System.Windows.Forms.Label()
        Me.lblSerialNumberSensor = New System.Windows.Forms.Label()
        Me.lblSoftwareNumber = New System.Windows.Forms.Label()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.fraMessages = New System.Windows.Forms.GroupBox()
        Me.lblErrComActTemperatureOutOfRange = New System.Windows.Forms.Label()
        Me.picErrComActTemperatureOutOfRange = New System.Windows.Forms.PictureBox()
        Me.lblErrComActVoltageOutOfRange = New System.Windows.Forms.Label()
        Me.picErrComActVoltageOutOfRange = New System.Windows.Forms.PictureBox()
        Me.lblErrComActWrongSwitchBorder = New System.Windows.Forms.Label()
        Me.picErrComActWrongSwitchBorder = New System.Windows.Forms.PictureBox()
        Me.lblErrComActProgramFault = New System.Windows.Forms.Label()
        Me.picErrComActProgramFault = New System.Windows.Forms.PictureBox()
        Me.lblErrComActO2MeasurementDefect = New System.Windows.Forms.Label()
        Me.picErrComActO2MeasurementDefect = New System.Windows.Forms.PictureBox()
        Me.lblErrComActO2ValueOutOfRange = New System.Windows.Forms.Label()
        Me.picErrComActO2ValueOutOfRange = New System.Windows.Forms.PictureBox()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.lblRuntimeSaved = New System.Windows.Forms.Label()
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.picHelpMnu = New System.Windows.Forms.PictureBox()
        Me.lblGraph01_15 = New System.Windows.Forms.Label()
        Me.lblGraph01_16 = New System.Windows.Forms.Label()
        Me.lblGraph01_17 = New System.Windows.Forms.Label()
        Me.lblGraph01_18 = New System.Windows.Forms.Label()
        Me.lblGraph01_19 = New System.Windows.Forms.Label()
        Me.lblGraph01_20 = New System.Windows.Forms.Label()
        Me.mnuMenu.SuspendLayout()
        Me.fraCustomer.SuspendLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraTemperature.SuspendLayout()
        Me.fraSensor.SuspendLayout()
        CType(Me.picLEDNormalOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDCalibration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRelays.SuspendLayout()
        Me.fraStatus.SuspendLayout()
        CType(Me.picAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraO2Level.SuspendLayout()
        Me.fraGraph01.SuspendLayout()
        Me.fraAlarmLevel.SuspendLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.fraMessagesReset.SuspendLayout()
        Me.fraSerialNumbers.SuspendLayout()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessages.SuspendLayout()
        CType(Me.picErrComActTemperatureOutOfRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrComActVoltageOutOfRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrComActWrongSwitchBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrComActProgramFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrComActO2MeasurementDefect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrComActO2ValueOutOfRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuServiceToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuLoggerToolStripMenuItem})
        resources.ApplyResources(Me.mnuMenu, "mnuMenu")
        Me.mnuMenu.Name = "mnuMenu"
        Me.HelpProvider1.SetShowHelp(Me.mnuMenu, CType(resources.GetObject("mnuMenu.ShowHelp"), Boolean))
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
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem, Me.MnuTemperatureToolStripMenuItem})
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
        'MnuServiceToolStripMenuItem
        '
        Me.MnuServiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuProoftestToolStripMenuItem})
        Me.MnuServiceToolStripMenuItem.Name = "MnuServiceToolStripMenuItem"
        resources.ApplyResources(Me.MnuServiceToolStripMenuItem, "MnuServiceToolStripMenuItem")
        '
        'MnuProoftestToolStripMenuItem
        '
        Me.MnuProoftestToolStripMenuItem.Image = My.Resources.Resources.OK
        Me.MnuProoftestToolStripMenuItem.Name = "MnuProoftestToolStripMenuItem"
        resources.ApplyResources(Me.MnuProoftestToolStripMenuItem, "MnuProoftestToolStripMenuItem")
        '
        'MnuHelpToolStripMenuItem
        '
        Me.MnuHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfoToolStripMenuItem, Me.MnuHelpToolStripMenuItem1})
        Me.MnuHelpToolStripMenuItem.Name = "MnuHelpToolStripMenuItem"
        resources.ApplyResources(Me.MnuHelpToolStripMenuItem, "MnuHelpToolStripMenuItem")
        '
        'MnuInfoToolStripMenuItem
        '
        Me.MnuInfoToolStripMenuItem.Image = My.Resources.Resources.Info
        Me.MnuInfoToolStripMenuItem.Name = "MnuInfoToolStripMenuItem"
        resources.ApplyResources(Me.MnuInfoToolStripMenuItem, "MnuInfoToolStripMenuItem")
        '
        'MnuHelpToolStripMenuItem1
        '
        Me.MnuHelpToolStripMenuItem1.Image = My.Resources.Resources.Help
        Me.MnuHelpToolStripMenuItem1.Name = "MnuHelpToolStripMenuItem1"
        resources.ApplyResources(Me.MnuHelpToolStripMenuItem1, "MnuHelpToolStripMenuItem1")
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
        'fraCustomer
        '
        Me.fraCustomer.Controls.Add(Me.lblSerialNumberLeg)
        Me.fraCustomer.Controls.Add(Me.lblLED_RX1)
        Me.fraCustomer.Controls.Add(Me.picLED_RX)
        Me.fraCustomer.Controls.Add(Me.TabControl1)
        Me.fraCustomer.Controls.Add(Me.lblSerialNumber)
        resources.ApplyResources(Me.fraCustomer, "fraCustomer")
        Me.fraCustomer.Name = "fraCustomer"
        Me.HelpProvider1.SetShowHelp(Me.fraCustomer, CType(resources.GetObject("fraCustomer.ShowHelp"), Boolean))
        '
        'lblSerialNumberLeg
        '
        resources.ApplyResources(Me.lblSerialNumberLeg, "lblSerialNumberLeg")
        Me.lblSerialNumberLeg.Name = "lblSerialNumberLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialNumberLeg, CType(resources.GetObject("lblSerialNumberLeg.ShowHelp"), Boolean))
        '
        'lblLED_RX1
        '
        resources.ApplyResources(Me.lblLED_RX1, "lblLED_RX1")
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.HelpProvider1.SetShowHelp(Me.lblLED_RX1, CType(resources.GetObject("lblLED_RX1.ShowHelp"), Boolean))
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLED_RX, "picLED_RX")
        Me.picLED_RX.Name = "picLED_RX"
        Me.HelpProvider1.SetShowHelp(Me.picLED_RX, CType(resources.GetObject("picLED_RX.ShowHelp"), Boolean))
        Me.picLED_RX.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, CType(resources.GetObject("TabControl1.ShowHelp"), Boolean))
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.fraTemperature)
        Me.TabPage1.Controls.Add(Me.fraSensor)
        Me.TabPage1.Controls.Add(Me.fraRelays)
        Me.TabPage1.Controls.Add(Me.fraStatus)
        Me.TabPage1.Controls.Add(Me.fraO2Level)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.HelpProvider1.SetShowHelp(Me.TabPage1, CType(resources.GetObject("TabPage1.ShowHelp"), Boolean))
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblManufacturing)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, CType(resources.GetObject("GroupBox1.ShowHelp"), Boolean))
        Me.GroupBox1.TabStop = False
        '
        'lblManufacturing
        '
        Me.lblManufacturing.BackColor = System.Drawing.Color.White
        Me.lblManufacturing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblManufacturing, "lblManufacturing")
        Me.lblManufacturing.Name = "lblManufacturing"
        Me.HelpProvider1.SetShowHelp(Me.lblManufacturing, CType(resources.GetObject("lblManufacturing.ShowHelp"), Boolean))
        '
        'fraTemperature
        '
        Me.fraTemperature.Controls.Add(Me.lblTemperature)
        resources.ApplyResources(Me.fraTemperature, "fraTemperature")
        Me.fraTemperature.Name = "fraTemperature"
        Me.HelpProvider1.SetShowHelp(Me.fraTemperature, CType(resources.GetObject("fraTemperature.ShowHelp"), Boolean))
        Me.fraTemperature.TabStop = False
        '
        'lblTemperature
        '
        Me.lblTemperature.BackColor = System.Drawing.Color.White
        Me.lblTemperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblTemperature, "lblTemperature")
        Me.lblTemperature.Name = "lblTemperature"
        Me.HelpProvider1.SetShowHelp(Me.lblTemperature, CType(resources.GetObject("lblTemperature.ShowHelp"), Boolean))
        '
        'fraSensor
        '
        Me.fraSensor.Controls.Add(Me.lblO2Range)
        Me.fraSensor.Controls.Add(Me.lblO2RangeD)
        Me.fraSensor.Controls.Add(Me.lblLEDCalibration)
        Me.fraSensor.Controls.Add(Me.lblLEDInitialization)
        Me.fraSensor.Controls.Add(Me.lblLEDNormalOperation)
        Me.fraSensor.Controls.Add(Me.picLEDNormalOperation)
        Me.fraSensor.Controls.Add(Me.picLEDInitialization)
        Me.fraSensor.Controls.Add(Me.lblInitializationTime)
        Me.fraSensor.Controls.Add(Me.picLEDCalibration)
        resources.ApplyResources(Me.fraSensor, "fraSensor")
        Me.fraSensor.Name = "fraSensor"
        Me.HelpProvider1.SetShowHelp(Me.fraSensor, CType(resources.GetObject("fraSensor.ShowHelp"), Boolean))
        Me.fraSensor.TabStop = False
        '
        'lblO2Range
        '
        resources.ApplyResources(Me.lblO2Range, "lblO2Range")
        Me.lblO2Range.Name = "lblO2Range"
        Me.HelpProvider1.SetShowHelp(Me.lblO2Range, CType(resources.GetObject("lblO2Range.ShowHelp"), Boolean))
        '
        'lblO2RangeD
        '
        resources.ApplyResources(Me.lblO2RangeD, "lblO2RangeD")
        Me.lblO2RangeD.Name = "lblO2RangeD"
        Me.HelpProvider1.SetShowHelp(Me.lblO2RangeD, CType(resources.GetObject("lblO2RangeD.ShowHelp"), Boolean))
        '
        'lblLEDCalibration
        '
        resources.ApplyResources(Me.lblLEDCalibration, "lblLEDCalibration")
        Me.lblLEDCalibration.Name = "lblLEDCalibration"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDCalibration, CType(resources.GetObject("lblLEDCalibration.ShowHelp"), Boolean))
        '
        'lblLEDInitialization
        '
        resources.ApplyResources(Me.lblLEDInitialization, "lblLEDInitialization")
        Me.lblLEDInitialization.Name = "lblLEDInitialization"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDInitialization, CType(resources.GetObject("lblLEDInitialization.ShowHelp"), Boolean))
        '
        'lblLEDNormalOperation
        '
        resources.ApplyResources(Me.lblLEDNormalOperation, "lblLEDNormalOperation")
        Me.lblLEDNormalOperation.Name = "lblLEDNormalOperation"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDNormalOperation, CType(resources.GetObject("lblLEDNormalOperation.ShowHelp"), Boolean))
        '
        'picLEDNormalOperation
        '
        Me.picLEDNormalOperation.BackColor = System.Drawing.Color.White
        Me.picLEDNormalOperation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDNormalOperation, "picLEDNormalOperation")
        Me.picLEDNormalOperation.Name = "picLEDNormalOperation"
        Me.HelpProvider1.SetShowHelp(Me.picLEDNormalOperation, CType(resources.GetObject("picLEDNormalOperation.ShowHelp"), Boolean))
        Me.picLEDNormalOperation.TabStop = False
        '
        'picLEDInitialization
        '
        Me.picLEDInitialization.BackColor = System.Drawing.Color.White
        Me.picLEDInitialization.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDInitialization, "picLEDInitialization")
        Me.picLEDInitialization.Name = "picLEDInitialization"
        Me.HelpProvider1.SetShowHelp(Me.picLEDInitialization, CType(resources.GetObject("picLEDInitialization.ShowHelp"), Boolean))
        Me.picLEDInitialization.TabStop = False
        '
        'lblInitializationTime
        '
        resources.ApplyResources(Me.lblInitializationTime, "lblInitializationTime")
        Me.lblInitializationTime.Name = "lblInitializationTime"
        Me.HelpProvider1.SetShowHelp(Me.lblInitializationTime, CType(resources.GetObject("lblInitializationTime.ShowHelp"), Boolean))
        '
        'picLEDCalibration
        '
        Me.picLEDCalibration.BackColor = System.Drawing.Color.White
        Me.picLEDCalibration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDCalibration, "picLEDCalibration")
        Me.picLEDCalibration.Name = "picLEDCalibration"
        Me.HelpProvider1.SetShowHelp(Me.picLEDCalibration, CType(resources.GetObject("picLEDCalibration.ShowHelp"), Boolean))
        Me.picLEDCalibration.TabStop = False
        '
        'fraRelays
        '
        Me.fraRelays.Controls.Add(Me.lblRelayAlarm1)
        Me.fraRelays.Controls.Add(Me.lblRelayAlarm2)
        Me.fraRelays.Controls.Add(Me.lblRelaySignal)
        Me.fraRelays.Controls.Add(Me.lblRelayFault)
        resources.ApplyResources(Me.fraRelays, "fraRelays")
        Me.fraRelays.Name = "fraRelays"
        Me.HelpProvider1.SetShowHelp(Me.fraRelays, CType(resources.GetObject("fraRelays.ShowHelp"), Boolean))
        Me.fraRelays.TabStop = False
        '
        'lblRelayAlarm1
        '
        Me.lblRelayAlarm1.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarm1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayAlarm1, "lblRelayAlarm1")
        Me.lblRelayAlarm1.Name = "lblRelayAlarm1"
        Me.HelpProvider1.SetShowHelp(Me.lblRelayAlarm1, CType(resources.GetObject("lblRelayAlarm1.ShowHelp"), Boolean))
        '
        'lblRelayAlarm2
        '
        Me.lblRelayAlarm2.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarm2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayAlarm2, "lblRelayAlarm2")
        Me.lblRelayAlarm2.Name = "lblRelayAlarm2"
        Me.HelpProvider1.SetShowHelp(Me.lblRelayAlarm2, CType(resources.GetObject("lblRelayAlarm2.ShowHelp"), Boolean))
        '
        'lblRelaySignal
        '
        Me.lblRelaySignal.BackColor = System.Drawing.Color.White
        Me.lblRelaySignal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelaySignal, "lblRelaySignal")
        Me.lblRelaySignal.Name = "lblRelaySignal"
        Me.HelpProvider1.SetShowHelp(Me.lblRelaySignal, CType(resources.GetObject("lblRelaySignal.ShowHelp"), Boolean))
        '
        'lblRelayFault
        '
        Me.lblRelayFault.BackColor = System.Drawing.Color.White
        Me.lblRelayFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRelayFault, "lblRelayFault")
        Me.lblRelayFault.Name = "lblRelayFault"
        Me.HelpProvider1.SetShowHelp(Me.lblRelayFault, CType(resources.GetObject("lblRelayFault.ShowHelp"), Boolean))
        '
        'fraStatus
        '
        Me.fraStatus.Controls.Add(Me.lblLEDFault)
        Me.fraStatus.Controls.Add(Me.lblLEDAlarm)
        Me.fraStatus.Controls.Add(Me.lblLEDPower)
        Me.fraStatus.Controls.Add(Me.picAlarm)
        Me.fraStatus.Controls.Add(Me.picFault)
        Me.fraStatus.Controls.Add(Me.picPower)
        Me.fraStatus.Controls.Add(Me.picLEDPower)
        Me.fraStatus.Controls.Add(Me.picLEDFault)
        Me.fraStatus.Controls.Add(Me.picLEDAlarm)
        resources.ApplyResources(Me.fraStatus, "fraStatus")
        Me.fraStatus.Name = "fraStatus"
        Me.HelpProvider1.SetShowHelp(Me.fraStatus, CType(resources.GetObject("fraStatus.ShowHelp"), Boolean))
        Me.fraStatus.TabStop = False
        '
        'lblLEDFault
        '
        resources.ApplyResources(Me.lblLEDFault, "lblLEDFault")
        Me.lblLEDFault.Name = "lblLEDFault"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDFault, CType(resources.GetObject("lblLEDFault.ShowHelp"), Boolean))
        '
        'lblLEDAlarm
        '
        resources.ApplyResources(Me.lblLEDAlarm, "lblLEDAlarm")
        Me.lblLEDAlarm.Name = "lblLEDAlarm"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDAlarm, CType(resources.GetObject("lblLEDAlarm.ShowHelp"), Boolean))
        '
        'lblLEDPower
        '
        resources.ApplyResources(Me.lblLEDPower, "lblLEDPower")
        Me.lblLEDPower.Name = "lblLEDPower"
        Me.HelpProvider1.SetShowHelp(Me.lblLEDPower, CType(resources.GetObject("lblLEDPower.ShowHelp"), Boolean))
        '
        'picAlarm
        '
        Me.picAlarm.Image = My.Resources.Resources.PicAlarm
        resources.ApplyResources(Me.picAlarm, "picAlarm")
        Me.picAlarm.Name = "picAlarm"
        Me.HelpProvider1.SetShowHelp(Me.picAlarm, CType(resources.GetObject("picAlarm.ShowHelp"), Boolean))
        Me.picAlarm.TabStop = False
        '
        'picFault
        '
        Me.picFault.Image = My.Resources.Resources.PicFault
        resources.ApplyResources(Me.picFault, "picFault")
        Me.picFault.Name = "picFault"
        Me.HelpProvider1.SetShowHelp(Me.picFault, CType(resources.GetObject("picFault.ShowHelp"), Boolean))
        Me.picFault.TabStop = False
        '
        'picPower
        '
        Me.picPower.Image = My.Resources.Resources.PicPower
        resources.ApplyResources(Me.picPower, "picPower")
        Me.picPower.Name = "picPower"
        Me.HelpProvider1.SetShowHelp(Me.picPower, CType(resources.GetObject("picPower.ShowHelp"), Boolean))
        Me.picPower.TabStop = False
        '
        'picLEDPower
        '
        Me.picLEDPower.BackColor = System.Drawing.Color.White
        Me.picLEDPower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDPower, "picLEDPower")
        Me.picLEDPower.Name = "picLEDPower"
        Me.HelpProvider1.SetShowHelp(Me.picLEDPower, CType(resources.GetObject("picLEDPower.ShowHelp"), Boolean))
        Me.picLEDPower.TabStop = False
        '
        'picLEDFault
        '
        Me.picLEDFault.BackColor = System.Drawing.Color.White
        Me.picLEDFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDFault, "picLEDFault")
        Me.picLEDFault.Name = "picLEDFault"
        Me.HelpProvider1.SetShowHelp(Me.picLEDFault, CType(resources.GetObject("picLEDFault.ShowHelp"), Boolean))
        Me.picLEDFault.TabStop = False
        '
        'picLEDAlarm
        '
        Me.picLEDAlarm.BackColor = System.Drawing.Color.White
        Me.picLEDAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarm, "picLEDAlarm")
        Me.picLEDAlarm.Name = "picLEDAlarm"
        Me.HelpProvider1.SetShowHelp(Me.picLEDAlarm, CType(resources.GetObject("picLEDAlarm.ShowHelp"), Boolean))
        Me.picLEDAlarm.TabStop = False
        '
        'fraO2Level
        '
        Me.fraO2Level.Controls.Add(Me.lblO2Level)
        Me.fraO2Level.Controls.Add(Me.fraGraph01)
        resources.ApplyResources(Me.fraO2Level, "fraO2Level")
        Me.fraO2Level.Name = "fraO2Level"
        Me.HelpProvider1.SetShowHelp(Me.fraO2Level, CType(resources.GetObject("fraO2Level.ShowHelp"), Boolean))
        Me.fraO2Level.TabStop = False
        '
        'lblO2Level
        '
        Me.lblO2Level.BackColor = System.Drawing.Color.White
        Me.lblO2Level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblO2Level, "lblO2Level")
        Me.lblO2Level.Name = "lblO2Level"
        Me.HelpProvider1.SetShowHelp(Me.lblO2Level, CType(resources.GetObject("lblO2Level.ShowHelp"), Boolean))
        '
        'fraGraph01
        '
        Me.fraGraph01.Controls.Add(Me.lblGraph01_20)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_19)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_18)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_17)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_16)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_15)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_14)
        Me.fraGraph01.Controls.Add(Me.lblGraph01_13)
        Me.fraGraph01.Controls.Add(Me.fraAlarmLevel)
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
        resources.ApplyResources(Me.fraGraph01, "fraGraph01")
        Me.fraGraph01.Name = "fraGraph01"
        Me.HelpProvider1.SetShowHelp(Me.fraGraph01, CType(resources.GetObject("fraGraph01.ShowHelp"), Boolean))
        '
        'lblGraph01_14
        '
        resources.ApplyResources(Me.lblGraph01_14, "lblGraph01_14")
        Me.lblGraph01_14.Name = "lblGraph01_14"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_14, CType(resources.GetObject("lblGraph01_14.ShowHelp"), Boolean))
        '
        'lblGraph01_13
        '
        resources.ApplyResources(Me.lblGraph01_13, "lblGraph01_13")
        Me.lblGraph01_13.Name = "lblGraph01_13"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_13, CType(resources.GetObject("lblGraph01_13.ShowHelp"), Boolean))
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
        Me.HelpProvider1.SetShowHelp(Me.fraAlarmLevel, CType(resources.GetObject("fraAlarmLevel.ShowHelp"), Boolean))
        '
        'lblAlarmLevel
        '
        resources.ApplyResources(Me.lblAlarmLevel, "lblAlarmLevel")
        Me.lblAlarmLevel.Name = "lblAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.lblAlarmLevel, CType(resources.GetObject("lblAlarmLevel.ShowHelp"), Boolean))
        '
        'picAlarmLevel
        '
        Me.picAlarmLevel.Image = My.Resources.Resources.PicAlarm
        resources.ApplyResources(Me.picAlarmLevel, "picAlarmLevel")
        Me.picAlarmLevel.Name = "picAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmLevel, CType(resources.GetObject("picAlarmLevel.ShowHelp"), Boolean))
        Me.picAlarmLevel.TabStop = False
        '
        'picLEDAlarmLevel
        '
        Me.picLEDAlarmLevel.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picLEDAlarmLevel, "picLEDAlarmLevel")
        Me.picLEDAlarmLevel.Name = "picLEDAlarmLevel"
        Me.HelpProvider1.SetShowHelp(Me.picLEDAlarmLevel, CType(resources.GetObject("picLEDAlarmLevel.ShowHelp"), Boolean))
        Me.picLEDAlarmLevel.TabStop = False
        '
        'picAlarmLevelLine
        '
        Me.picAlarmLevelLine.Image = My.Resources.Resources.LineAlarmLevel
        resources.ApplyResources(Me.picAlarmLevelLine, "picAlarmLevelLine")
        Me.picAlarmLevelLine.Name = "picAlarmLevelLine"
        Me.HelpProvider1.SetShowHelp(Me.picAlarmLevelLine, CType(resources.GetObject("picAlarmLevelLine.ShowHelp"), Boolean))
        Me.picAlarmLevelLine.TabStop = False
        '
        'lblGraph01_12
        '
        resources.ApplyResources(Me.lblGraph01_12, "lblGraph01_12")
        Me.lblGraph01_12.Name = "lblGraph01_12"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_12, CType(resources.GetObject("lblGraph01_12.ShowHelp"), Boolean))
        '
        'lblGraph01_11
        '
        resources.ApplyResources(Me.lblGraph01_11, "lblGraph01_11")
        Me.lblGraph01_11.Name = "lblGraph01_11"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_11, CType(resources.GetObject("lblGraph01_11.ShowHelp"), Boolean))
        '
        'lblGraph01_10
        '
        resources.ApplyResources(Me.lblGraph01_10, "lblGraph01_10")
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_10, CType(resources.GetObject("lblGraph01_10.ShowHelp"), Boolean))
        '
        'lblGraph01_9
        '
        resources.ApplyResources(Me.lblGraph01_9, "lblGraph01_9")
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_9, CType(resources.GetObject("lblGraph01_9.ShowHelp"), Boolean))
        '
        'lblGraph01_8
        '
        resources.ApplyResources(Me.lblGraph01_8, "lblGraph01_8")
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_8, CType(resources.GetObject("lblGraph01_8.ShowHelp"), Boolean))
        '
        'lblGraph01_7
        '
        resources.ApplyResources(Me.lblGraph01_7, "lblGraph01_7")
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_7, CType(resources.GetObject("lblGraph01_7.ShowHelp"), Boolean))
        '
        'lblGraph01_6
        '
        resources.ApplyResources(Me.lblGraph01_6, "lblGraph01_6")
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_6, CType(resources.GetObject("lblGraph01_6.ShowHelp"), Boolean))
        '
        'lblGraph01_5
        '
        resources.ApplyResources(Me.lblGraph01_5, "lblGraph01_5")
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_5, CType(resources.GetObject("lblGraph01_5.ShowHelp"), Boolean))
        '
        'lblGraph01_4
        '
        resources.ApplyResources(Me.lblGraph01_4, "lblGraph01_4")
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_4, CType(resources.GetObject("lblGraph01_4.ShowHelp"), Boolean))
        '
        'lblGraph01_3
        '
        resources.ApplyResources(Me.lblGraph01_3, "lblGraph01_3")
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_3, CType(resources.GetObject("lblGraph01_3.ShowHelp"), Boolean))
        '
        'lblGraph01_2
        '
        resources.ApplyResources(Me.lblGraph01_2, "lblGraph01_2")
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_2, CType(resources.GetObject("lblGraph01_2.ShowHelp"), Boolean))
        '
        'lblGraph01_1
        '
        resources.ApplyResources(Me.lblGraph01_1, "lblGraph01_1")
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_1, CType(resources.GetObject("lblGraph01_1.ShowHelp"), Boolean))
        '
        'picGraph01
        '
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picGraph01, "picGraph01")
        Me.picGraph01.Name = "picGraph01"
        Me.HelpProvider1.SetShowHelp(Me.picGraph01, CType(resources.GetObject("picGraph01.ShowHelp"), Boolean))
        Me.picGraph01.TabStop = False
        '
        'lblGraph01_0
        '
        resources.ApplyResources(Me.lblGraph01_0, "lblGraph01_0")
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_0, CType(resources.GetObject("lblGraph01_0.ShowHelp"), Boolean))
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fraMessagesReset)
        Me.TabPage2.Controls.Add(Me.fraSerialNumbers)
        Me.TabPage2.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage2.Controls.Add(Me.fraMessages)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.HelpProvider1.SetShowHelp(Me.TabPage2, CType(resources.GetObject("TabPage2.ShowHelp"), Boolean))
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        resources.ApplyResources(Me.fraMessagesReset, "fraMessagesReset")
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesReset, CType(resources.GetObject("fraMessagesReset.ShowHelp"), Boolean))
        Me.fraMessagesReset.TabStop = False
        '
        'btnMessagesReset
        '
        resources.ApplyResources(Me.btnMessagesReset, "btnMessagesReset")
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.HelpProvider1.SetShowHelp(Me.btnMessagesReset, CType(resources.GetObject("btnMessagesReset.ShowHelp"), Boolean))
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'fraSerialNumbers
        '
        Me.fraSerialNumbers.Controls.Add(Me.lblSerialNumberSensorLeg)
        Me.fraSerialNumbers.Controls.Add(Me.lblSoftwareNumberLeg)
        Me.fraSerialNumbers.Controls.Add(Me.lblSerialNumberSensor)
        Me.fraSerialNumbers.Controls.Add(Me.lblSoftwareNumber)
        resources.ApplyResources(Me.fraSerialNumbers, "fraSerialNumbers")
        Me.fraSerialNumbers.Name = "fraSerialNumbers"
        Me.HelpProvider1.SetShowHelp(Me.fraSerialNumbers, CType(resources.GetObject("fraSerialNumbers.ShowHelp"), Boolean))
        Me.fraSerialNumbers.TabStop = False
        '
        'lblSerialNumberSensorLeg
        '
        resources.ApplyResources(Me.lblSerialNumberSensorLeg, "lblSerialNumberSensorLeg")
        Me.lblSerialNumberSensorLeg.Name = "lblSerialNumberSensorLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialNumberSensorLeg, CType(resources.GetObject("lblSerialNumberSensorLeg.ShowHelp"), Boolean))
        '
        'lblSoftwareNumberLeg
        '
        resources.ApplyResources(Me.lblSoftwareNumberLeg, "lblSoftwareNumberLeg")
        Me.lblSoftwareNumberLeg.Name = "lblSoftwareNumberLeg"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareNumberLeg, CType(resources.GetObject("lblSoftwareNumberLeg.ShowHelp"), Boolean))
        '
        'lblSerialNumberSensor
        '
        Me.lblSerialNumberSensor.BackColor = System.Drawing.Color.White
        Me.lblSerialNumberSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialNumberSensor, "lblSerialNumberSensor")
        Me.lblSerialNumberSensor.Name = "lblSerialNumberSensor"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialNumberSensor, CType(resources.GetObject("lblSerialNumberSensor.ShowHelp"), Boolean))
        '
        'lblSoftwareNumber
        '
        Me.lblSoftwareNumber.BackColor = System.Drawing.Color.White
        Me.lblSoftwareNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSoftwareNumber, "lblSoftwareNumber")
        Me.lblSoftwareNumber.Name = "lblSoftwareNumber"
        Me.HelpProvider1.SetShowHelp(Me.lblSoftwareNumber, CType(resources.GetObject("lblSoftwareNumber.ShowHelp"), Boolean))
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        resources.ApplyResources(Me.fraMessagesLegend, "fraMessagesLegend")
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.HelpProvider1.SetShowHelp(Me.fraMessagesLegend, CType(resources.GetObject("fraMessagesLegend.ShowHelp"), Boolean))
        Me.fraMessagesLegend.TabStop = False
        '
        'lblErrSavLegend
        '
        resources.ApplyResources(Me.lblErrSavLegend, "lblErrSavLegend")
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.HelpProvider1.SetShowHelp(Me.lblErrSavLegend, CType(resources.GetObject("lblErrSavLegend.ShowHelp"), Boolean))
        '
        'picErrSavLegend
        '
        Me.picErrSavLegend.BackColor = System.Drawing.Color.White
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.Image = My.Resources.Resources.MessageSaved
        resources.ApplyResources(Me.picErrSavLegend, "picErrSavLegend")
        Me.picErrSavLegend.Name = "picErrSavLegend"
        Me.HelpProvider1.SetShowHelp(Me.picErrSavLegend, CType(resources.GetObject("picErrSavLegend.ShowHelp"), Boolean))
        Me.picErrSavLegend.TabStop = False
        '
        'lblErrActLegend
        '
        resources.ApplyResources(Me.lblErrActLegend, "lblErrActLegend")
        Me.lblErrActLegend.Name = "lblErrActLegend"
        Me.HelpProvider1.SetShowHelp(Me.lblErrActLegend, CType(resources.GetObject("lblErrActLegend.ShowHelp"), Boolean))
        '
        'picErrActLegend
        '
        Me.picErrActLegend.BackColor = System.Drawing.Color.White
        Me.picErrActLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrActLegend, "picErrActLegend")
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.HelpProvider1.SetShowHelp(Me.picErrActLegend, CType(resources.GetObject("picErrActLegend.ShowHelp"), Boolean))
        Me.picErrActLegend.TabStop = False
        '
        'fraMessages
        '
        Me.fraMessages.Controls.Add(Me.lblErrComActTemperatureOutOfRange)
        Me.fraMessages.Controls.Add(Me.picErrComActTemperatureOutOfRange)
        Me.fraMessages.Controls.Add(Me.lblErrComActVoltageOutOfRange)
        Me.fraMessages.Controls.Add(Me.picErrComActVoltageOutOfRange)
        Me.fraMessages.Controls.Add(Me.lblErrComActWrongSwitchBorder)
        Me.fraMessages.Controls.Add(Me.picErrComActWrongSwitchBorder)
        Me.fraMessages.Controls.Add(Me.lblErrComActProgramFault)
        Me.fraMessages.Controls.Add(Me.picErrComActProgramFault)
        Me.fraMessages.Controls.Add(Me.lblErrComActO2MeasurementDefect)
        Me.fraMessages.Controls.Add(Me.picErrComActO2MeasurementDefect)
        Me.fraMessages.Controls.Add(Me.lblErrComActO2ValueOutOfRange)
        Me.fraMessages.Controls.Add(Me.picErrComActO2ValueOutOfRange)
        resources.ApplyResources(Me.fraMessages, "fraMessages")
        Me.fraMessages.Name = "fraMessages"
        Me.HelpProvider1.SetShowHelp(Me.fraMessages, CType(resources.GetObject("fraMessages.ShowHelp"), Boolean))
        Me.fraMessages.TabStop = False
        '
        'lblErrComActTemperatureOutOfRange
        '
        resources.ApplyResources(Me.lblErrComActTemperatureOutOfRange, "lblErrComActTemperatureOutOfRange")
        Me.lblErrComActTemperatureOutOfRange.Name = "lblErrComActTemperatureOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActTemperatureOutOfRange, CType(resources.GetObject("lblErrComActTemperatureOutOfRange.ShowHelp"), Boolean))
        '
        'picErrComActTemperatureOutOfRange
        '
        Me.picErrComActTemperatureOutOfRange.BackColor = System.Drawing.Color.White
        Me.picErrComActTemperatureOutOfRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActTemperatureOutOfRange, "picErrComActTemperatureOutOfRange")
        Me.picErrComActTemperatureOutOfRange.Name = "picErrComActTemperatureOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActTemperatureOutOfRange, CType(resources.GetObject("picErrComActTemperatureOutOfRange.ShowHelp"), Boolean))
        Me.picErrComActTemperatureOutOfRange.TabStop = False
        '
        'lblErrComActVoltageOutOfRange
        '
        resources.ApplyResources(Me.lblErrComActVoltageOutOfRange, "lblErrComActVoltageOutOfRange")
        Me.lblErrComActVoltageOutOfRange.Name = "lblErrComActVoltageOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActVoltageOutOfRange, CType(resources.GetObject("lblErrComActVoltageOutOfRange.ShowHelp"), Boolean))
        '
        'picErrComActVoltageOutOfRange
        '
        Me.picErrComActVoltageOutOfRange.BackColor = System.Drawing.Color.White
        Me.picErrComActVoltageOutOfRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActVoltageOutOfRange, "picErrComActVoltageOutOfRange")
        Me.picErrComActVoltageOutOfRange.Name = "picErrComActVoltageOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActVoltageOutOfRange, CType(resources.GetObject("picErrComActVoltageOutOfRange.ShowHelp"), Boolean))
        Me.picErrComActVoltageOutOfRange.TabStop = False
        '
        'lblErrComActWrongSwitchBorder
        '
        resources.ApplyResources(Me.lblErrComActWrongSwitchBorder, "lblErrComActWrongSwitchBorder")
        Me.lblErrComActWrongSwitchBorder.Name = "lblErrComActWrongSwitchBorder"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActWrongSwitchBorder, CType(resources.GetObject("lblErrComActWrongSwitchBorder.ShowHelp"), Boolean))
        '
        'picErrComActWrongSwitchBorder
        '
        Me.picErrComActWrongSwitchBorder.BackColor = System.Drawing.Color.White
        Me.picErrComActWrongSwitchBorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActWrongSwitchBorder, "picErrComActWrongSwitchBorder")
        Me.picErrComActWrongSwitchBorder.Name = "picErrComActWrongSwitchBorder"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActWrongSwitchBorder, CType(resources.GetObject("picErrComActWrongSwitchBorder.ShowHelp"), Boolean))
        Me.picErrComActWrongSwitchBorder.TabStop = False
        '
        'lblErrComActProgramFault
        '
        resources.ApplyResources(Me.lblErrComActProgramFault, "lblErrComActProgramFault")
        Me.lblErrComActProgramFault.Name = "lblErrComActProgramFault"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActProgramFault, CType(resources.GetObject("lblErrComActProgramFault.ShowHelp"), Boolean))
        '
        'picErrComActProgramFault
        '
        Me.picErrComActProgramFault.BackColor = System.Drawing.Color.White
        Me.picErrComActProgramFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActProgramFault, "picErrComActProgramFault")
        Me.picErrComActProgramFault.Name = "picErrComActProgramFault"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActProgramFault, CType(resources.GetObject("picErrComActProgramFault.ShowHelp"), Boolean))
        Me.picErrComActProgramFault.TabStop = False
        '
        'lblErrComActO2MeasurementDefect
        '
        resources.ApplyResources(Me.lblErrComActO2MeasurementDefect, "lblErrComActO2MeasurementDefect")
        Me.lblErrComActO2MeasurementDefect.Name = "lblErrComActO2MeasurementDefect"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActO2MeasurementDefect, CType(resources.GetObject("lblErrComActO2MeasurementDefect.ShowHelp"), Boolean))
        '
        'picErrComActO2MeasurementDefect
        '
        Me.picErrComActO2MeasurementDefect.BackColor = System.Drawing.Color.White
        Me.picErrComActO2MeasurementDefect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActO2MeasurementDefect, "picErrComActO2MeasurementDefect")
        Me.picErrComActO2MeasurementDefect.Name = "picErrComActO2MeasurementDefect"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActO2MeasurementDefect, CType(resources.GetObject("picErrComActO2MeasurementDefect.ShowHelp"), Boolean))
        Me.picErrComActO2MeasurementDefect.TabStop = False
        '
        'lblErrComActO2ValueOutOfRange
        '
        resources.ApplyResources(Me.lblErrComActO2ValueOutOfRange, "lblErrComActO2ValueOutOfRange")
        Me.lblErrComActO2ValueOutOfRange.Name = "lblErrComActO2ValueOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.lblErrComActO2ValueOutOfRange, CType(resources.GetObject("lblErrComActO2ValueOutOfRange.ShowHelp"), Boolean))
        '
        'picErrComActO2ValueOutOfRange
        '
        Me.picErrComActO2ValueOutOfRange.BackColor = System.Drawing.Color.White
        Me.picErrComActO2ValueOutOfRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picErrComActO2ValueOutOfRange, "picErrComActO2ValueOutOfRange")
        Me.picErrComActO2ValueOutOfRange.Name = "picErrComActO2ValueOutOfRange"
        Me.HelpProvider1.SetShowHelp(Me.picErrComActO2ValueOutOfRange, CType(resources.GetObject("picErrComActO2ValueOutOfRange.ShowHelp"), Boolean))
        Me.picErrComActO2ValueOutOfRange.TabStop = False
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.BackColor = System.Drawing.Color.White
        Me.lblSerialNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSerialNumber, "lblSerialNumber")
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.HelpProvider1.SetShowHelp(Me.lblSerialNumber, CType(resources.GetObject("lblSerialNumber.ShowHelp"), Boolean))
        '
        'lblRuntimeSaved
        '
        Me.lblRuntimeSaved.BackColor = System.Drawing.Color.White
        Me.lblRuntimeSaved.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRuntimeSaved, "lblRuntimeSaved")
        Me.lblRuntimeSaved.Name = "lblRuntimeSaved"
        Me.HelpProvider1.SetShowHelp(Me.lblRuntimeSaved, CType(resources.GetObject("lblRuntimeSaved.ShowHelp"), Boolean))
        '
        'tmrLED_RX
        '
        Me.tmrLED_RX.Tag = "0"
        '
        'picHelpMnu
        '
        resources.ApplyResources(Me.picHelpMnu, "picHelpMnu")
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.HelpProvider1.SetShowHelp(Me.picHelpMnu, CType(resources.GetObject("picHelpMnu.ShowHelp"), Boolean))
        Me.picHelpMnu.TabStop = False
        '
        'lblGraph01_15
        '
        resources.ApplyResources(Me.lblGraph01_15, "lblGraph01_15")
        Me.lblGraph01_15.Name = "lblGraph01_15"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_15, CType(resources.GetObject("lblGraph01_15.ShowHelp"), Boolean))
        '
        'lblGraph01_16
        '
        resources.ApplyResources(Me.lblGraph01_16, "lblGraph01_16")
        Me.lblGraph01_16.Name = "lblGraph01_16"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_16, CType(resources.GetObject("lblGraph01_16.ShowHelp"), Boolean))
        '
        'lblGraph01_17
        '
        resources.ApplyResources(Me.lblGraph01_17, "lblGraph01_17")
        Me.lblGraph01_17.Name = "lblGraph01_17"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_17, CType(resources.GetObject("lblGraph01_17.ShowHelp"), Boolean))
        '
        'lblGraph01_18
        '
        resources.ApplyResources(Me.lblGraph01_18, "lblGraph01_18")
        Me.lblGraph01_18.Name = "lblGraph01_18"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_18, CType(resources.GetObject("lblGraph01_18.ShowHelp"), Boolean))
        '
        'lblGraph01_19
        '
        resources.ApplyResources(Me.lblGraph01_19, "lblGraph01_19")
        Me.lblGraph01_19.Name = "lblGraph01_19"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_19, CType(resources.GetObject("lblGraph01_19.ShowHelp"), Boolean))
        '
        'lblGraph01_20
        '
        resources.ApplyResources(Me.lblGraph01_20, "lblGraph01_20")
        Me.lblGraph01_20.Name = "lblGraph01_20"
        Me.HelpProvider1.SetShowHelp(Me.lblGraph01_20, CType(resources.GetObject("lblGraph01_20.ShowHelp"), Boolean))
        '
        'frmGsOsa
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.lblRuntimeSaved)
        Me.Controls.Add(Me.fraCustomer)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.mnuMenu
        Me.MaximizeBox = False
        Me.Name = "frmGsOsa"
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.fraCustomer.ResumeLayout(False)
        Me.fraCustomer.PerformLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.fraTemperature.ResumeLayout(False)
        Me.fraSensor.ResumeLayout(False)
        Me.fraSensor.PerformLayout()
        CType(Me.picLEDNormalOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDCalibration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRelays.ResumeLayout(False)
        Me.fraStatus.ResumeLayout(False)
        Me.fraStatus.PerformLayout()
        CType(Me.picAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraO2Level.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        Me.fraAlarmLevel.ResumeLayout(False)
        Me.fraAlarmLevel.PerformLayout()
        CType(Me.picAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraSerialNumbers.ResumeLayout(False)
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessages.ResumeLayout(False)
        Me.fraMessages.PerformLayout()
        CType(Me.picErrComActTemperatureOutOfRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrComActVoltageOutOfRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrComActWrongSwitchBorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrComActProgramFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrComActO2MeasurementDefect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrComActO2ValueOutOfRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
