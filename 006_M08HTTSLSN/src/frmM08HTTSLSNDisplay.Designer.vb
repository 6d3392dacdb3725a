Partial Class frmM08HTTSLSNDisplay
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM08HTTSLSNDisplay))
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
        Me.MnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDevDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLoggerShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrLED_RX = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.tmrResetAllMessages = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.fraResetAlarm01 = New System.Windows.Forms.GroupBox()
        Me.btnResetAlarm01 = New System.Windows.Forms.Button()
        Me.fraTemperature01 = New System.Windows.Forms.GroupBox()
        Me.lblTemperature01 = New System.Windows.Forms.Label()
        Me.fraSmokelevel01 = New System.Windows.Forms.GroupBox()
        Me.lblSmokelevel01 = New System.Windows.Forms.Label()
        Me.fraGraph01 = New System.Windows.Forms.Panel()
        Me.fraAlarmInfoLevel01 = New System.Windows.Forms.Panel()
        Me.lblAlarmInfoLevel01 = New System.Windows.Forms.Label()
        Me.picAlarmInfoLevel01 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmInfoLevel01 = New System.Windows.Forms.PictureBox()
        Me.picAlarmInfoLevelLine01 = New System.Windows.Forms.PictureBox()
        Me.fraAlarmPreLevel01 = New System.Windows.Forms.Panel()
        Me.lblAlarmPreLevel01 = New System.Windows.Forms.Label()
        Me.picAlarmPreLevel01 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmPreLevel01 = New System.Windows.Forms.PictureBox()
        Me.picAlarmPreLevelLine01 = New System.Windows.Forms.PictureBox()
        Me.fraAlarmLevel01 = New System.Windows.Forms.Panel()
        Me.lblAlarmLevel01 = New System.Windows.Forms.Label()
        Me.picAlarmLevel01 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmLevel01 = New System.Windows.Forms.PictureBox()
        Me.picAlarmLevelLine01 = New System.Windows.Forms.PictureBox()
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
        Me.fraStatus01 = New System.Windows.Forms.GroupBox()
        Me.lblLSNready01 = New System.Windows.Forms.Label()
        Me.lblLEDLSNready01 = New System.Windows.Forms.Label()
        Me.picLEDLSNready01 = New System.Windows.Forms.PictureBox()
        Me.lblLEDFault01 = New System.Windows.Forms.Label()
        Me.lblLEDPower01 = New System.Windows.Forms.Label()
        Me.picFault01 = New System.Windows.Forms.PictureBox()
        Me.picPower01 = New System.Windows.Forms.PictureBox()
        Me.picLEDPower01 = New System.Windows.Forms.PictureBox()
        Me.picLEDFault01 = New System.Windows.Forms.PictureBox()
        Me.fraAirFlow01 = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow01 = New System.Windows.Forms.Label()
        Me.fraGauge01 = New System.Windows.Forms.Panel()
        Me.lblGauge01_2 = New System.Windows.Forms.Label()
        Me.lblGauge01_1 = New System.Windows.Forms.Label()
        Me.lblGauge01_0 = New System.Windows.Forms.Label()
        Me.picGauge01 = New System.Windows.Forms.PictureBox()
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.fraStatus02 = New System.Windows.Forms.GroupBox()
        Me.lblLSNready02 = New System.Windows.Forms.Label()
        Me.lblLEDLSNready02 = New System.Windows.Forms.Label()
        Me.picLEDLSNready02 = New System.Windows.Forms.PictureBox()
        Me.lblLEDFault02 = New System.Windows.Forms.Label()
        Me.lblLEDPower02 = New System.Windows.Forms.Label()
        Me.picFault02 = New System.Windows.Forms.PictureBox()
        Me.picPower02 = New System.Windows.Forms.PictureBox()
        Me.picLEDPower02 = New System.Windows.Forms.PictureBox()
        Me.picLEDFault02 = New System.Windows.Forms.PictureBox()
        Me.fraSmokelevel02 = New System.Windows.Forms.GroupBox()
        Me.lblSmokelevel02 = New System.Windows.Forms.Label()
        Me.fraGraph03 = New System.Windows.Forms.Panel()
        Me.fraAlarmInfoLevel02 = New System.Windows.Forms.Panel()
        Me.lblAlarmInfoLevel02 = New System.Windows.Forms.Label()
        Me.picAlarmInfoLevel02 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmInfoLevel02 = New System.Windows.Forms.PictureBox()
        Me.picAlarmInfoLevelLine02 = New System.Windows.Forms.PictureBox()
        Me.fraAlarmPreLevel02 = New System.Windows.Forms.Panel()
        Me.lblAlarmPreLevel02 = New System.Windows.Forms.Label()
        Me.picAlarmPreLevel02 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmPreLevel02 = New System.Windows.Forms.PictureBox()
        Me.picAlarmPreLevelLine02 = New System.Windows.Forms.PictureBox()
        Me.fraAlarmLevel02 = New System.Windows.Forms.Panel()
        Me.lblAlarmLevel02 = New System.Windows.Forms.Label()
        Me.picAlarmLevel02 = New System.Windows.Forms.PictureBox()
        Me.picLEDAlarmLevel02 = New System.Windows.Forms.PictureBox()
        Me.picAlarmLevelLine02 = New System.Windows.Forms.PictureBox()
        Me.lblGraph03_4 = New System.Windows.Forms.Label()
        Me.lblGraph03_10 = New System.Windows.Forms.Label()
        Me.lblGraph03_9 = New System.Windows.Forms.Label()
        Me.lblGraph03_8 = New System.Windows.Forms.Label()
        Me.lblGraph03_7 = New System.Windows.Forms.Label()
        Me.lblGraph03_6 = New System.Windows.Forms.Label()
        Me.lblGraph03_5 = New System.Windows.Forms.Label()
        Me.lblGraph03_3 = New System.Windows.Forms.Label()
        Me.lblGraph03_2 = New System.Windows.Forms.Label()
        Me.lblGraph03_1 = New System.Windows.Forms.Label()
        Me.lblGraph03_0 = New System.Windows.Forms.Label()
        Me.picGraph03 = New System.Windows.Forms.PictureBox()
        Me.fraDetectorState02 = New System.Windows.Forms.GroupBox()
        Me.fraGraph04 = New System.Windows.Forms.Panel()
        Me.lblGraph04_4 = New System.Windows.Forms.Label()
        Me.lblGraph04_10 = New System.Windows.Forms.Label()
        Me.lblGraph04_9 = New System.Windows.Forms.Label()
        Me.lblGraph04_8 = New System.Windows.Forms.Label()
        Me.lblGraph04_7 = New System.Windows.Forms.Label()
        Me.lblGraph04_6 = New System.Windows.Forms.Label()
        Me.lblGraph04_5 = New System.Windows.Forms.Label()
        Me.lblGraph04_3 = New System.Windows.Forms.Label()
        Me.lblGraph04_2 = New System.Windows.Forms.Label()
        Me.lblGraph04_1 = New System.Windows.Forms.Label()
        Me.lblGraph04_0 = New System.Windows.Forms.Label()
        Me.picGraph04 = New System.Windows.Forms.PictureBox()
        Me.lblDetectorState02 = New System.Windows.Forms.Label()
        Me.fraResetAlarm02 = New System.Windows.Forms.GroupBox()
        Me.btnResetAlarm02 = New System.Windows.Forms.Button()
        Me.fraAirFlow02 = New System.Windows.Forms.GroupBox()
        Me.lblAirFlow02 = New System.Windows.Forms.Label()
        Me.fraGauge02 = New System.Windows.Forms.Panel()
        Me.lblGauge02_2 = New System.Windows.Forms.Label()
        Me.lblGauge02_1 = New System.Windows.Forms.Label()
        Me.lblGauge02_0 = New System.Windows.Forms.Label()
        Me.picGauge02 = New System.Windows.Forms.PictureBox()
        Me.fraTemperature02 = New System.Windows.Forms.GroupBox()
        Me.lblTemperature02 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.fraMessagesMainboard = New System.Windows.Forms.GroupBox()
        Me.lblErrMainboardWrongSens02 = New System.Windows.Forms.Label()
        Me.picErrMainboardWrongSens02 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboardWrongSens01 = New System.Windows.Forms.Label()
        Me.picErrMainboardWrongSens01 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboardWrongLabel02 = New System.Windows.Forms.Label()
        Me.picErrMainboardWrongLabel02 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboardWrongLabel01 = New System.Windows.Forms.Label()
        Me.picErrMainboardWrongLabel01 = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboardCommonError = New System.Windows.Forms.Label()
        Me.picErrMainboardCommonError = New System.Windows.Forms.PictureBox()
        Me.lblErrMainboardComFault = New System.Windows.Forms.Label()
        Me.picErrMainboardComFault = New System.Windows.Forms.PictureBox()
        Me.fraMessagesReset = New System.Windows.Forms.GroupBox()
        Me.btnMessagesReset = New System.Windows.Forms.Button()
        Me.fraMessagesDetector01 = New System.Windows.Forms.GroupBox()
        Me.lblErrDetectorComFault01 = New System.Windows.Forms.Label()
        Me.picErrDetectorComFault01 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowTooSmall01 = New System.Windows.Forms.Label()
        Me.picErrAirflowTooSmall01 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowTooLarge01 = New System.Windows.Forms.Label()
        Me.picErrAirflowTooLarge01 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetectorDusty01 = New System.Windows.Forms.Label()
        Me.lblErrAirPressure01 = New System.Windows.Forms.Label()
        Me.picErrDetectorDusty01 = New System.Windows.Forms.PictureBox()
        Me.lblErrProgramFault01 = New System.Windows.Forms.Label()
        Me.picErrAirPressure01 = New System.Windows.Forms.PictureBox()
        Me.picErrProgramFault01 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetectorFault01 = New System.Windows.Forms.Label()
        Me.picErrDetectorFault01 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowLimit01 = New System.Windows.Forms.Label()
        Me.picErrAirflowLimit01 = New System.Windows.Forms.PictureBox()
        Me.fraMessagesDetector02 = New System.Windows.Forms.GroupBox()
        Me.lblErrDetectorComFault02 = New System.Windows.Forms.Label()
        Me.picErrDetectorComFault02 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowTooSmall02 = New System.Windows.Forms.Label()
        Me.picErrAirflowTooSmall02 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowTooLarge02 = New System.Windows.Forms.Label()
        Me.picErrAirflowTooLarge02 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetectorDusty02 = New System.Windows.Forms.Label()
        Me.lblErrAirPressure02 = New System.Windows.Forms.Label()
        Me.picErrDetectorDusty02 = New System.Windows.Forms.PictureBox()
        Me.lblErrProgramFault02 = New System.Windows.Forms.Label()
        Me.picErrAirPressure02 = New System.Windows.Forms.PictureBox()
        Me.picErrProgramFault02 = New System.Windows.Forms.PictureBox()
        Me.lblErrDetectorFault02 = New System.Windows.Forms.Label()
        Me.picErrDetectorFault02 = New System.Windows.Forms.PictureBox()
        Me.lblErrAirflowLimit02 = New System.Windows.Forms.Label()
        Me.picErrAirflowLimit02 = New System.Windows.Forms.PictureBox()
        Me.fraMessagesLegend = New System.Windows.Forms.GroupBox()
        Me.lblErrSavLegend = New System.Windows.Forms.Label()
        Me.picErrSavLegend = New System.Windows.Forms.PictureBox()
        Me.lblErrActLegend = New System.Windows.Forms.Label()
        Me.picErrActLegend = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.fraSoftwareMainbord01 = New System.Windows.Forms.GroupBox()
        Me.lblSoftwareMainboardD01 = New System.Windows.Forms.Label()
        Me.lblSoftwareMainboard01 = New System.Windows.Forms.Label()
        Me.fraDetector01 = New System.Windows.Forms.GroupBox()
        Me.lblSerialDetectorD01 = New System.Windows.Forms.Label()
        Me.lblSoftwareDetectorD01 = New System.Windows.Forms.Label()
        Me.lblSoftwareDetector01 = New System.Windows.Forms.Label()
        Me.lblSerialDetector01 = New System.Windows.Forms.Label()
        Me.lblSensitivityD01 = New System.Windows.Forms.Label()
        Me.lblSensitivity01 = New System.Windows.Forms.Label()
        Me.lblAlarmDelayD01 = New System.Windows.Forms.Label()
        Me.lblAlarmDelay01 = New System.Windows.Forms.Label()
        Me.lblAirflowThreshold01 = New System.Windows.Forms.Label()
        Me.lblAirflowThresholdD01 = New System.Windows.Forms.Label()
        Me.lblFaultDelay01 = New System.Windows.Forms.Label()
        Me.lblFaultDelayD01 = New System.Windows.Forms.Label()
        Me.chkFaultLatch01 = New System.Windows.Forms.CheckBox()
        Me.lblFaultLatchD01 = New System.Windows.Forms.Label()
        Me.chkLogicSens01 = New System.Windows.Forms.CheckBox()
        Me.lblLogicSensD01 = New System.Windows.Forms.Label()
        Me.fraDetector02 = New System.Windows.Forms.GroupBox()
        Me.lblSerialDetectorD02 = New System.Windows.Forms.Label()
        Me.lblSerialDetector02 = New System.Windows.Forms.Label()
        Me.lblSoftwareDetectorD02 = New System.Windows.Forms.Label()
        Me.lblSoftwareDetector02 = New System.Windows.Forms.Label()
        Me.lblSensitivityD02 = New System.Windows.Forms.Label()
        Me.lblSensitivity02 = New System.Windows.Forms.Label()
        Me.lblAlarmDelayD02 = New System.Windows.Forms.Label()
        Me.lblAlarmDelay02 = New System.Windows.Forms.Label()
        Me.lblAirflowThreshold02 = New System.Windows.Forms.Label()
        Me.lblAirflowThresholdD02 = New System.Windows.Forms.Label()
        Me.lblFaultDelay02 = New System.Windows.Forms.Label()
        Me.lblFaultDelayD02 = New System.Windows.Forms.Label()
        Me.chkFaultLatch02 = New System.Windows.Forms.CheckBox()
        Me.lblFaultLatchD02 = New System.Windows.Forms.Label()
        Me.chkLogicSens02 = New System.Windows.Forms.CheckBox()
        Me.lblLogicSensD02 = New System.Windows.Forms.Label()
        Me.lblLED_RX1 = New System.Windows.Forms.Label()
        Me.picLED_RX = New System.Windows.Forms.PictureBox()
        Me.picHelpMnu = New System.Windows.Forms.PictureBox()
        Me.mnuMenu.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraResetAlarm01.SuspendLayout()
        Me.fraTemperature01.SuspendLayout()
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
        CType(Me.picLEDLSNready01, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.fraStatus02.SuspendLayout()
        CType(Me.picLEDLSNready02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDPower02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLEDFault02, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.fraResetAlarm02.SuspendLayout()
        Me.fraAirFlow02.SuspendLayout()
        Me.fraGauge02.SuspendLayout()
        CType(Me.picGauge02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTemperature02.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.fraMessagesMainboard.SuspendLayout()
        CType(Me.picErrMainboardWrongSens02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardWrongSens01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardWrongLabel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardWrongLabel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardCommonError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrMainboardComFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesReset.SuspendLayout()
        Me.fraMessagesDetector01.SuspendLayout()
        CType(Me.picErrDetectorComFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooLarge01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorDusty01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesDetector02.SuspendLayout()
        CType(Me.picErrDetectorComFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooSmall02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowTooLarge02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorDusty02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirPressure02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrProgramFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrDetectorFault02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrAirflowLimit02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMessagesLegend.SuspendLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.fraSoftwareMainbord01.SuspendLayout()
        Me.fraDetector01.SuspendLayout()
        Me.fraDetector02.SuspendLayout()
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
        Me.mnuMenu.TabIndex = 3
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 405)
        Me.TabControl1.TabIndex = 87
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraResetAlarm01)
        Me.TabPage1.Controls.Add(Me.fraTemperature01)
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
        Me.fraResetAlarm01.Location = New System.Drawing.Point(199, 180)
        Me.fraResetAlarm01.Name = "fraResetAlarm01"
        Me.fraResetAlarm01.Size = New System.Drawing.Size(183, 119)
        Me.fraResetAlarm01.TabIndex = 129
        Me.fraResetAlarm01.TabStop = False
        Me.fraResetAlarm01.Text = "Alarm und Störung"
        '
        'btnResetAlarm01
        '
        Me.btnResetAlarm01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm01.Location = New System.Drawing.Point(41, 55)
        Me.btnResetAlarm01.Name = "btnResetAlarm01"
        Me.btnResetAlarm01.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm01.TabIndex = 31
        Me.btnResetAlarm01.Text = "Rückstellen"
        Me.btnResetAlarm01.UseVisualStyleBackColor = True
        '
        'fraTemperature01
        '
        Me.fraTemperature01.Controls.Add(Me.lblTemperature01)
        Me.fraTemperature01.Location = New System.Drawing.Point(199, 305)
        Me.fraTemperature01.Name = "fraTemperature01"
        Me.fraTemperature01.Size = New System.Drawing.Size(183, 67)
        Me.fraTemperature01.TabIndex = 128
        Me.fraTemperature01.TabStop = False
        Me.fraTemperature01.Text = "Luftstrom-Temperatur"
        '
        'lblTemperature01
        '
        Me.lblTemperature01.BackColor = System.Drawing.Color.White
        Me.lblTemperature01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature01.Location = New System.Drawing.Point(48, 34)
        Me.lblTemperature01.Name = "lblTemperature01"
        Me.lblTemperature01.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature01.TabIndex = 13
        Me.lblTemperature01.Text = "0,0 °C"
        Me.lblTemperature01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblAlarmInfoLevel01.Location = New System.Drawing.Point(5, 31)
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
        Me.lblAlarmPreLevel01.Location = New System.Drawing.Point(5, 31)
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
        Me.lblAlarmLevel01.Location = New System.Drawing.Point(5, 31)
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
        'fraStatus01
        '
        Me.fraStatus01.Controls.Add(Me.lblLSNready01)
        Me.fraStatus01.Controls.Add(Me.lblLEDLSNready01)
        Me.fraStatus01.Controls.Add(Me.picLEDLSNready01)
        Me.fraStatus01.Controls.Add(Me.lblLEDFault01)
        Me.fraStatus01.Controls.Add(Me.lblLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picFault01)
        Me.fraStatus01.Controls.Add(Me.picPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDFault01)
        Me.fraStatus01.Location = New System.Drawing.Point(199, 8)
        Me.fraStatus01.Name = "fraStatus01"
        Me.fraStatus01.Size = New System.Drawing.Size(183, 166)
        Me.fraStatus01.TabIndex = 126
        Me.fraStatus01.TabStop = False
        Me.fraStatus01.Text = "Gerätestatus"
        '
        'lblLSNready01
        '
        Me.lblLSNready01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSNready01.Location = New System.Drawing.Point(10, 124)
        Me.lblLSNready01.Name = "lblLSNready01"
        Me.lblLSNready01.Size = New System.Drawing.Size(59, 16)
        Me.lblLSNready01.TabIndex = 90
        Me.lblLSNready01.Text = "LSN"
        Me.lblLSNready01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLEDLSNready01
        '
        Me.lblLEDLSNready01.AutoSize = True
        Me.lblLEDLSNready01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDLSNready01.Location = New System.Drawing.Point(107, 125)
        Me.lblLEDLSNready01.Name = "lblLEDLSNready01"
        Me.lblLEDLSNready01.Size = New System.Drawing.Size(33, 13)
        Me.lblLEDLSNready01.TabIndex = 27
        Me.lblLEDLSNready01.Text = "bereit"
        '
        'picLEDLSNready01
        '
        Me.picLEDLSNready01.BackColor = System.Drawing.Color.White
        Me.picLEDLSNready01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDLSNready01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDLSNready01.Location = New System.Drawing.Point(75, 127)
        Me.picLEDLSNready01.Name = "picLEDLSNready01"
        Me.picLEDLSNready01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDLSNready01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLEDLSNready01.TabIndex = 26
        Me.picLEDLSNready01.TabStop = False
        '
        'lblLEDFault01
        '
        Me.lblLEDFault01.AutoSize = True
        Me.lblLEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault01.Location = New System.Drawing.Point(107, 80)
        Me.lblLEDFault01.Name = "lblLEDFault01"
        Me.lblLEDFault01.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault01.TabIndex = 24
        Me.lblLEDFault01.Text = "Störung"
        '
        'lblLEDPower01
        '
        Me.lblLEDPower01.AutoSize = True
        Me.lblLEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower01.Location = New System.Drawing.Point(107, 34)
        Me.lblLEDPower01.Name = "lblLEDPower01"
        Me.lblLEDPower01.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower01.TabIndex = 22
        Me.lblLEDPower01.Text = "Betrieb"
        '
        'picFault01
        '
        Me.picFault01.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault01.Location = New System.Drawing.Point(33, 70)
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
        Me.picPower01.Location = New System.Drawing.Point(35, 27)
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
        Me.picLEDPower01.Location = New System.Drawing.Point(75, 35)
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
        Me.picLEDFault01.Location = New System.Drawing.Point(75, 81)
        Me.picLEDFault01.Name = "picLEDFault01"
        Me.picLEDFault01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault01.TabIndex = 17
        Me.picLEDFault01.TabStop = False
        '
        'fraAirFlow01
        '
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        Me.fraAirFlow01.Location = New System.Drawing.Point(388, 8)
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.fraAirFlow01.Size = New System.Drawing.Size(142, 364)
        Me.fraAirFlow01.TabIndex = 123
        Me.fraAirFlow01.TabStop = False
        Me.fraAirFlow01.Text = "Luftstrom"
        '
        'lblAirFlow01
        '
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow01.Location = New System.Drawing.Point(29, 331)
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
        Me.lblGauge01_2.Size = New System.Drawing.Size(31, 13)
        Me.lblGauge01_2.TabIndex = 9
        Me.lblGauge01_2.Text = "Max."
        '
        'lblGauge01_1
        '
        Me.lblGauge01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_1.Location = New System.Drawing.Point(45, 147)
        Me.lblGauge01_1.Name = "lblGauge01_1"
        Me.lblGauge01_1.Size = New System.Drawing.Size(51, 31)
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
        'fraDetectorState01
        '
        Me.fraDetectorState01.Controls.Add(Me.fraGraph02)
        Me.fraDetectorState01.Controls.Add(Me.lblDetectorState01)
        Me.fraDetectorState01.Location = New System.Drawing.Point(536, 8)
        Me.fraDetectorState01.Name = "fraDetectorState01"
        Me.fraDetectorState01.Size = New System.Drawing.Size(142, 364)
        Me.fraDetectorState01.TabIndex = 45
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
        Me.picGraph02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph02.Location = New System.Drawing.Point(59, 16)
        Me.picGraph02.Name = "picGraph02"
        Me.picGraph02.Size = New System.Drawing.Size(23, 270)
        Me.picGraph02.TabIndex = 0
        Me.picGraph02.TabStop = False
        '
        'lblDetectorState01
        '
        Me.lblDetectorState01.BackColor = System.Drawing.Color.White
        Me.lblDetectorState01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDetectorState01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetectorState01.Location = New System.Drawing.Point(29, 331)
        Me.lblDetectorState01.Name = "lblDetectorState01"
        Me.lblDetectorState01.Size = New System.Drawing.Size(87, 18)
        Me.lblDetectorState01.TabIndex = 9
        Me.lblDetectorState01.Text = "0"
        Me.lblDetectorState01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fraStatus02)
        Me.TabPage2.Controls.Add(Me.fraSmokelevel02)
        Me.TabPage2.Controls.Add(Me.fraDetectorState02)
        Me.TabPage2.Controls.Add(Me.fraResetAlarm02)
        Me.TabPage2.Controls.Add(Me.fraAirFlow02)
        Me.TabPage2.Controls.Add(Me.fraTemperature02)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fraStatus02
        '
        Me.fraStatus02.Controls.Add(Me.lblLSNready02)
        Me.fraStatus02.Controls.Add(Me.lblLEDLSNready02)
        Me.fraStatus02.Controls.Add(Me.picLEDLSNready02)
        Me.fraStatus02.Controls.Add(Me.lblLEDFault02)
        Me.fraStatus02.Controls.Add(Me.lblLEDPower02)
        Me.fraStatus02.Controls.Add(Me.picFault02)
        Me.fraStatus02.Controls.Add(Me.picPower02)
        Me.fraStatus02.Controls.Add(Me.picLEDPower02)
        Me.fraStatus02.Controls.Add(Me.picLEDFault02)
        Me.fraStatus02.Location = New System.Drawing.Point(199, 8)
        Me.fraStatus02.Name = "fraStatus02"
        Me.fraStatus02.Size = New System.Drawing.Size(183, 166)
        Me.fraStatus02.TabIndex = 133
        Me.fraStatus02.TabStop = False
        Me.fraStatus02.Text = "Gerätestatus"
        '
        'lblLSNready02
        '
        Me.lblLSNready02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSNready02.Location = New System.Drawing.Point(10, 124)
        Me.lblLSNready02.Name = "lblLSNready02"
        Me.lblLSNready02.Size = New System.Drawing.Size(59, 16)
        Me.lblLSNready02.TabIndex = 28
        Me.lblLSNready02.Text = "LSN"
        Me.lblLSNready02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLEDLSNready02
        '
        Me.lblLEDLSNready02.AutoSize = True
        Me.lblLEDLSNready02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDLSNready02.Location = New System.Drawing.Point(107, 125)
        Me.lblLEDLSNready02.Name = "lblLEDLSNready02"
        Me.lblLEDLSNready02.Size = New System.Drawing.Size(33, 13)
        Me.lblLEDLSNready02.TabIndex = 27
        Me.lblLEDLSNready02.Text = "bereit"
        '
        'picLEDLSNready02
        '
        Me.picLEDLSNready02.BackColor = System.Drawing.Color.White
        Me.picLEDLSNready02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDLSNready02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDLSNready02.Location = New System.Drawing.Point(75, 127)
        Me.picLEDLSNready02.Name = "picLEDLSNready02"
        Me.picLEDLSNready02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDLSNready02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLEDLSNready02.TabIndex = 26
        Me.picLEDLSNready02.TabStop = False
        '
        'lblLEDFault02
        '
        Me.lblLEDFault02.AutoSize = True
        Me.lblLEDFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault02.Location = New System.Drawing.Point(107, 80)
        Me.lblLEDFault02.Name = "lblLEDFault02"
        Me.lblLEDFault02.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault02.TabIndex = 24
        Me.lblLEDFault02.Text = "Störung"
        '
        'lblLEDPower02
        '
        Me.lblLEDPower02.AutoSize = True
        Me.lblLEDPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower02.Location = New System.Drawing.Point(107, 34)
        Me.lblLEDPower02.Name = "lblLEDPower02"
        Me.lblLEDPower02.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower02.TabIndex = 22
        Me.lblLEDPower02.Text = "Betrieb"
        '
        'picFault02
        '
        Me.picFault02.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault02.Location = New System.Drawing.Point(33, 70)
        Me.picFault02.Name = "picFault02"
        Me.picFault02.Size = New System.Drawing.Size(32, 32)
        Me.picFault02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault02.TabIndex = 20
        Me.picFault02.TabStop = False
        '
        'picPower02
        '
        Me.picPower02.Image = My.Resources.Resources.PicPower
        Me.picPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower02.Location = New System.Drawing.Point(35, 27)
        Me.picPower02.Name = "picPower02"
        Me.picPower02.Size = New System.Drawing.Size(27, 27)
        Me.picPower02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPower02.TabIndex = 19
        Me.picPower02.TabStop = False
        '
        'picLEDPower02
        '
        Me.picLEDPower02.BackColor = System.Drawing.Color.White
        Me.picLEDPower02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDPower02.Location = New System.Drawing.Point(75, 35)
        Me.picLEDPower02.Name = "picLEDPower02"
        Me.picLEDPower02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDPower02.TabIndex = 16
        Me.picLEDPower02.TabStop = False
        '
        'picLEDFault02
        '
        Me.picLEDFault02.BackColor = System.Drawing.Color.White
        Me.picLEDFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDFault02.Location = New System.Drawing.Point(75, 81)
        Me.picLEDFault02.Name = "picLEDFault02"
        Me.picLEDFault02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault02.TabIndex = 17
        Me.picLEDFault02.TabStop = False
        '
        'fraSmokelevel02
        '
        Me.fraSmokelevel02.Controls.Add(Me.lblSmokelevel02)
        Me.fraSmokelevel02.Controls.Add(Me.fraGraph03)
        Me.fraSmokelevel02.Location = New System.Drawing.Point(8, 8)
        Me.fraSmokelevel02.Name = "fraSmokelevel02"
        Me.fraSmokelevel02.Size = New System.Drawing.Size(185, 364)
        Me.fraSmokelevel02.TabIndex = 121
        Me.fraSmokelevel02.TabStop = False
        Me.fraSmokelevel02.Text = "Rauchpegel"
        '
        'lblSmokelevel02
        '
        Me.lblSmokelevel02.BackColor = System.Drawing.Color.White
        Me.lblSmokelevel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSmokelevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSmokelevel02.Location = New System.Drawing.Point(50, 331)
        Me.lblSmokelevel02.Name = "lblSmokelevel02"
        Me.lblSmokelevel02.Size = New System.Drawing.Size(87, 18)
        Me.lblSmokelevel02.TabIndex = 13
        Me.lblSmokelevel02.Text = "0"
        Me.lblSmokelevel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGraph03
        '
        Me.fraGraph03.Controls.Add(Me.fraAlarmInfoLevel02)
        Me.fraGraph03.Controls.Add(Me.fraAlarmPreLevel02)
        Me.fraGraph03.Controls.Add(Me.fraAlarmLevel02)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_4)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_10)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_9)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_8)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_7)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_6)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_5)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_3)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_2)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_1)
        Me.fraGraph03.Controls.Add(Me.lblGraph03_0)
        Me.fraGraph03.Controls.Add(Me.picGraph03)
        Me.fraGraph03.Location = New System.Drawing.Point(4, 19)
        Me.fraGraph03.Name = "fraGraph03"
        Me.fraGraph03.Size = New System.Drawing.Size(179, 304)
        Me.fraGraph03.TabIndex = 0
        '
        'fraAlarmInfoLevel02
        '
        Me.fraAlarmInfoLevel02.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmInfoLevel02.Controls.Add(Me.lblAlarmInfoLevel02)
        Me.fraAlarmInfoLevel02.Controls.Add(Me.picAlarmInfoLevel02)
        Me.fraAlarmInfoLevel02.Controls.Add(Me.picLEDAlarmInfoLevel02)
        Me.fraAlarmInfoLevel02.Controls.Add(Me.picAlarmInfoLevelLine02)
        Me.fraAlarmInfoLevel02.Location = New System.Drawing.Point(95, 134)
        Me.fraAlarmInfoLevel02.Name = "fraAlarmInfoLevel02"
        Me.fraAlarmInfoLevel02.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmInfoLevel02.TabIndex = 18
        '
        'lblAlarmInfoLevel02
        '
        Me.lblAlarmInfoLevel02.AutoSize = True
        Me.lblAlarmInfoLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmInfoLevel02.Location = New System.Drawing.Point(5, 31)
        Me.lblAlarmInfoLevel02.Name = "lblAlarmInfoLevel02"
        Me.lblAlarmInfoLevel02.Size = New System.Drawing.Size(50, 13)
        Me.lblAlarmInfoLevel02.TabIndex = 24
        Me.lblAlarmInfoLevel02.Text = "Infoalarm"
        '
        'picAlarmInfoLevel02
        '
        Me.picAlarmInfoLevel02.Image = My.Resources.Resources.Symbol_IA
        Me.picAlarmInfoLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevel02.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmInfoLevel02.Name = "picAlarmInfoLevel02"
        Me.picAlarmInfoLevel02.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmInfoLevel02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmInfoLevel02.TabIndex = 4
        Me.picAlarmInfoLevel02.TabStop = False
        '
        'picLEDAlarmInfoLevel02
        '
        Me.picLEDAlarmInfoLevel02.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmInfoLevel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmInfoLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmInfoLevel02.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmInfoLevel02.Name = "picLEDAlarmInfoLevel02"
        Me.picLEDAlarmInfoLevel02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmInfoLevel02.TabIndex = 25
        Me.picLEDAlarmInfoLevel02.TabStop = False
        '
        'picAlarmInfoLevelLine02
        '
        Me.picAlarmInfoLevelLine02.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmInfoLevelLine02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmInfoLevelLine02.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmInfoLevelLine02.Name = "picAlarmInfoLevelLine02"
        Me.picAlarmInfoLevelLine02.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmInfoLevelLine02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmInfoLevelLine02.TabIndex = 26
        Me.picAlarmInfoLevelLine02.TabStop = False
        '
        'fraAlarmPreLevel02
        '
        Me.fraAlarmPreLevel02.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmPreLevel02.Controls.Add(Me.lblAlarmPreLevel02)
        Me.fraAlarmPreLevel02.Controls.Add(Me.picAlarmPreLevel02)
        Me.fraAlarmPreLevel02.Controls.Add(Me.picLEDAlarmPreLevel02)
        Me.fraAlarmPreLevel02.Controls.Add(Me.picAlarmPreLevelLine02)
        Me.fraAlarmPreLevel02.Location = New System.Drawing.Point(95, 77)
        Me.fraAlarmPreLevel02.Name = "fraAlarmPreLevel02"
        Me.fraAlarmPreLevel02.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmPreLevel02.TabIndex = 17
        '
        'lblAlarmPreLevel02
        '
        Me.lblAlarmPreLevel02.AutoSize = True
        Me.lblAlarmPreLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevel02.Location = New System.Drawing.Point(5, 31)
        Me.lblAlarmPreLevel02.Name = "lblAlarmPreLevel02"
        Me.lblAlarmPreLevel02.Size = New System.Drawing.Size(48, 13)
        Me.lblAlarmPreLevel02.TabIndex = 24
        Me.lblAlarmPreLevel02.Text = "Voralarm"
        '
        'picAlarmPreLevel02
        '
        Me.picAlarmPreLevel02.Image = My.Resources.Resources.Symbol_VA
        Me.picAlarmPreLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevel02.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmPreLevel02.Name = "picAlarmPreLevel02"
        Me.picAlarmPreLevel02.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmPreLevel02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmPreLevel02.TabIndex = 4
        Me.picAlarmPreLevel02.TabStop = False
        '
        'picLEDAlarmPreLevel02
        '
        Me.picLEDAlarmPreLevel02.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmPreLevel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmPreLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmPreLevel02.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmPreLevel02.Name = "picLEDAlarmPreLevel02"
        Me.picLEDAlarmPreLevel02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmPreLevel02.TabIndex = 25
        Me.picLEDAlarmPreLevel02.TabStop = False
        '
        'picAlarmPreLevelLine02
        '
        Me.picAlarmPreLevelLine02.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmPreLevelLine02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevelLine02.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmPreLevelLine02.Name = "picAlarmPreLevelLine02"
        Me.picAlarmPreLevelLine02.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmPreLevelLine02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmPreLevelLine02.TabIndex = 26
        Me.picAlarmPreLevelLine02.TabStop = False
        '
        'fraAlarmLevel02
        '
        Me.fraAlarmLevel02.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel02.Controls.Add(Me.lblAlarmLevel02)
        Me.fraAlarmLevel02.Controls.Add(Me.picAlarmLevel02)
        Me.fraAlarmLevel02.Controls.Add(Me.picLEDAlarmLevel02)
        Me.fraAlarmLevel02.Controls.Add(Me.picAlarmLevelLine02)
        Me.fraAlarmLevel02.Location = New System.Drawing.Point(95, 0)
        Me.fraAlarmLevel02.Name = "fraAlarmLevel02"
        Me.fraAlarmLevel02.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmLevel02.TabIndex = 16
        '
        'lblAlarmLevel02
        '
        Me.lblAlarmLevel02.AutoSize = True
        Me.lblAlarmLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmLevel02.Location = New System.Drawing.Point(5, 31)
        Me.lblAlarmLevel02.Name = "lblAlarmLevel02"
        Me.lblAlarmLevel02.Size = New System.Drawing.Size(61, 13)
        Me.lblAlarmLevel02.TabIndex = 24
        Me.lblAlarmLevel02.Text = "Hauptalarm"
        '
        'picAlarmLevel02
        '
        Me.picAlarmLevel02.Image = My.Resources.Resources.Symbol_HA
        Me.picAlarmLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevel02.Location = New System.Drawing.Point(34, 1)
        Me.picAlarmLevel02.Name = "picAlarmLevel02"
        Me.picAlarmLevel02.Size = New System.Drawing.Size(45, 29)
        Me.picAlarmLevel02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmLevel02.TabIndex = 4
        Me.picAlarmLevel02.TabStop = False
        '
        'picLEDAlarmLevel02
        '
        Me.picLEDAlarmLevel02.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmLevel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmLevel02.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmLevel02.Name = "picLEDAlarmLevel02"
        Me.picLEDAlarmLevel02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmLevel02.TabIndex = 25
        Me.picLEDAlarmLevel02.TabStop = False
        '
        'picAlarmLevelLine02
        '
        Me.picAlarmLevelLine02.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmLevelLine02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevelLine02.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmLevelLine02.Name = "picAlarmLevelLine02"
        Me.picAlarmLevelLine02.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmLevelLine02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmLevelLine02.TabIndex = 26
        Me.picAlarmLevelLine02.TabStop = False
        '
        'lblGraph03_4
        '
        Me.lblGraph03_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_4.Location = New System.Drawing.Point(51, 180)
        Me.lblGraph03_4.Name = "lblGraph03_4"
        Me.lblGraph03_4.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_4.TabIndex = 13
        Me.lblGraph03_4.Text = "4"
        Me.lblGraph03_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_10
        '
        Me.lblGraph03_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_10.Location = New System.Drawing.Point(3, 14)
        Me.lblGraph03_10.Name = "lblGraph03_10"
        Me.lblGraph03_10.Size = New System.Drawing.Size(63, 13)
        Me.lblGraph03_10.TabIndex = 14
        Me.lblGraph03_10.Text = "10"
        Me.lblGraph03_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_9
        '
        Me.lblGraph03_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_9.Location = New System.Drawing.Point(51, 41)
        Me.lblGraph03_9.Name = "lblGraph03_9"
        Me.lblGraph03_9.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_9.TabIndex = 15
        Me.lblGraph03_9.Text = "9"
        Me.lblGraph03_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_8
        '
        Me.lblGraph03_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_8.Location = New System.Drawing.Point(51, 70)
        Me.lblGraph03_8.Name = "lblGraph03_8"
        Me.lblGraph03_8.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_8.TabIndex = 12
        Me.lblGraph03_8.Text = "8"
        Me.lblGraph03_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_7
        '
        Me.lblGraph03_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_7.Location = New System.Drawing.Point(51, 99)
        Me.lblGraph03_7.Name = "lblGraph03_7"
        Me.lblGraph03_7.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_7.TabIndex = 9
        Me.lblGraph03_7.Text = "7"
        Me.lblGraph03_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_6
        '
        Me.lblGraph03_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_6.Location = New System.Drawing.Point(51, 124)
        Me.lblGraph03_6.Name = "lblGraph03_6"
        Me.lblGraph03_6.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_6.TabIndex = 10
        Me.lblGraph03_6.Text = "6"
        Me.lblGraph03_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_5
        '
        Me.lblGraph03_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_5.Location = New System.Drawing.Point(51, 152)
        Me.lblGraph03_5.Name = "lblGraph03_5"
        Me.lblGraph03_5.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_5.TabIndex = 11
        Me.lblGraph03_5.Text = "5"
        Me.lblGraph03_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_3
        '
        Me.lblGraph03_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_3.Location = New System.Drawing.Point(51, 198)
        Me.lblGraph03_3.Name = "lblGraph03_3"
        Me.lblGraph03_3.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_3.TabIndex = 8
        Me.lblGraph03_3.Text = "3"
        Me.lblGraph03_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_2
        '
        Me.lblGraph03_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_2.Location = New System.Drawing.Point(51, 225)
        Me.lblGraph03_2.Name = "lblGraph03_2"
        Me.lblGraph03_2.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_2.TabIndex = 7
        Me.lblGraph03_2.Text = "2"
        Me.lblGraph03_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_1
        '
        Me.lblGraph03_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_1.Location = New System.Drawing.Point(51, 248)
        Me.lblGraph03_1.Name = "lblGraph03_1"
        Me.lblGraph03_1.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_1.TabIndex = 6
        Me.lblGraph03_1.Text = "1"
        Me.lblGraph03_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_0
        '
        Me.lblGraph03_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_0.Location = New System.Drawing.Point(51, 273)
        Me.lblGraph03_0.Name = "lblGraph03_0"
        Me.lblGraph03_0.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph03_0.TabIndex = 5
        Me.lblGraph03_0.Text = "0"
        Me.lblGraph03_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph03
        '
        Me.picGraph03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph03.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph03.Location = New System.Drawing.Point(72, 16)
        Me.picGraph03.Name = "picGraph03"
        Me.picGraph03.Size = New System.Drawing.Size(23, 270)
        Me.picGraph03.TabIndex = 0
        Me.picGraph03.TabStop = False
        '
        'fraDetectorState02
        '
        Me.fraDetectorState02.Controls.Add(Me.fraGraph04)
        Me.fraDetectorState02.Controls.Add(Me.lblDetectorState02)
        Me.fraDetectorState02.Location = New System.Drawing.Point(536, 8)
        Me.fraDetectorState02.Name = "fraDetectorState02"
        Me.fraDetectorState02.Size = New System.Drawing.Size(142, 364)
        Me.fraDetectorState02.TabIndex = 122
        Me.fraDetectorState02.TabStop = False
        Me.fraDetectorState02.Text = "Detektorzustand"
        '
        'fraGraph04
        '
        Me.fraGraph04.Controls.Add(Me.lblGraph04_4)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_10)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_9)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_8)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_7)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_6)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_5)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_3)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_2)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_1)
        Me.fraGraph04.Controls.Add(Me.lblGraph04_0)
        Me.fraGraph04.Controls.Add(Me.picGraph04)
        Me.fraGraph04.Location = New System.Drawing.Point(12, 19)
        Me.fraGraph04.Name = "fraGraph04"
        Me.fraGraph04.Size = New System.Drawing.Size(99, 304)
        Me.fraGraph04.TabIndex = 10
        '
        'lblGraph04_4
        '
        Me.lblGraph04_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_4.Location = New System.Drawing.Point(18, 180)
        Me.lblGraph04_4.Name = "lblGraph04_4"
        Me.lblGraph04_4.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_4.TabIndex = 13
        Me.lblGraph04_4.Text = "4"
        Me.lblGraph04_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_10
        '
        Me.lblGraph04_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_10.Location = New System.Drawing.Point(6, 14)
        Me.lblGraph04_10.Name = "lblGraph04_10"
        Me.lblGraph04_10.Size = New System.Drawing.Size(47, 13)
        Me.lblGraph04_10.TabIndex = 14
        Me.lblGraph04_10.Text = "10"
        Me.lblGraph04_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_9
        '
        Me.lblGraph04_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_9.Location = New System.Drawing.Point(18, 41)
        Me.lblGraph04_9.Name = "lblGraph04_9"
        Me.lblGraph04_9.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_9.TabIndex = 15
        Me.lblGraph04_9.Text = "9"
        Me.lblGraph04_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_8
        '
        Me.lblGraph04_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_8.Location = New System.Drawing.Point(18, 70)
        Me.lblGraph04_8.Name = "lblGraph04_8"
        Me.lblGraph04_8.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_8.TabIndex = 12
        Me.lblGraph04_8.Text = "8"
        Me.lblGraph04_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_7
        '
        Me.lblGraph04_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_7.Location = New System.Drawing.Point(18, 99)
        Me.lblGraph04_7.Name = "lblGraph04_7"
        Me.lblGraph04_7.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_7.TabIndex = 9
        Me.lblGraph04_7.Text = "7"
        Me.lblGraph04_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_6
        '
        Me.lblGraph04_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_6.Location = New System.Drawing.Point(18, 124)
        Me.lblGraph04_6.Name = "lblGraph04_6"
        Me.lblGraph04_6.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_6.TabIndex = 10
        Me.lblGraph04_6.Text = "6"
        Me.lblGraph04_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_5
        '
        Me.lblGraph04_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_5.Location = New System.Drawing.Point(18, 152)
        Me.lblGraph04_5.Name = "lblGraph04_5"
        Me.lblGraph04_5.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_5.TabIndex = 11
        Me.lblGraph04_5.Text = "5"
        Me.lblGraph04_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_3
        '
        Me.lblGraph04_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_3.Location = New System.Drawing.Point(18, 198)
        Me.lblGraph04_3.Name = "lblGraph04_3"
        Me.lblGraph04_3.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_3.TabIndex = 8
        Me.lblGraph04_3.Text = "3"
        Me.lblGraph04_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_2
        '
        Me.lblGraph04_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_2.Location = New System.Drawing.Point(18, 225)
        Me.lblGraph04_2.Name = "lblGraph04_2"
        Me.lblGraph04_2.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_2.TabIndex = 7
        Me.lblGraph04_2.Text = "2"
        Me.lblGraph04_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_1
        '
        Me.lblGraph04_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_1.Location = New System.Drawing.Point(18, 248)
        Me.lblGraph04_1.Name = "lblGraph04_1"
        Me.lblGraph04_1.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_1.TabIndex = 6
        Me.lblGraph04_1.Text = "1"
        Me.lblGraph04_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph04_0
        '
        Me.lblGraph04_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph04_0.Location = New System.Drawing.Point(18, 273)
        Me.lblGraph04_0.Name = "lblGraph04_0"
        Me.lblGraph04_0.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph04_0.TabIndex = 5
        Me.lblGraph04_0.Text = "0"
        Me.lblGraph04_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picGraph04
        '
        Me.picGraph04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph04.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph04.Location = New System.Drawing.Point(59, 16)
        Me.picGraph04.Name = "picGraph04"
        Me.picGraph04.Size = New System.Drawing.Size(23, 270)
        Me.picGraph04.TabIndex = 0
        Me.picGraph04.TabStop = False
        '
        'lblDetectorState02
        '
        Me.lblDetectorState02.BackColor = System.Drawing.Color.White
        Me.lblDetectorState02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDetectorState02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetectorState02.Location = New System.Drawing.Point(29, 331)
        Me.lblDetectorState02.Name = "lblDetectorState02"
        Me.lblDetectorState02.Size = New System.Drawing.Size(87, 18)
        Me.lblDetectorState02.TabIndex = 9
        Me.lblDetectorState02.Text = "0"
        Me.lblDetectorState02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraResetAlarm02
        '
        Me.fraResetAlarm02.Controls.Add(Me.btnResetAlarm02)
        Me.fraResetAlarm02.Location = New System.Drawing.Point(199, 180)
        Me.fraResetAlarm02.Name = "fraResetAlarm02"
        Me.fraResetAlarm02.Size = New System.Drawing.Size(183, 128)
        Me.fraResetAlarm02.TabIndex = 131
        Me.fraResetAlarm02.TabStop = False
        Me.fraResetAlarm02.Text = "Alarm und Störung"
        '
        'btnResetAlarm02
        '
        Me.btnResetAlarm02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm02.Location = New System.Drawing.Point(43, 55)
        Me.btnResetAlarm02.Name = "btnResetAlarm02"
        Me.btnResetAlarm02.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm02.TabIndex = 31
        Me.btnResetAlarm02.Text = "Rückstellen"
        Me.btnResetAlarm02.UseVisualStyleBackColor = True
        '
        'fraAirFlow02
        '
        Me.fraAirFlow02.Controls.Add(Me.lblAirFlow02)
        Me.fraAirFlow02.Controls.Add(Me.fraGauge02)
        Me.fraAirFlow02.Location = New System.Drawing.Point(388, 8)
        Me.fraAirFlow02.Name = "fraAirFlow02"
        Me.fraAirFlow02.Size = New System.Drawing.Size(142, 364)
        Me.fraAirFlow02.TabIndex = 125
        Me.fraAirFlow02.TabStop = False
        Me.fraAirFlow02.Text = "Luftstrom"
        '
        'lblAirFlow02
        '
        Me.lblAirFlow02.BackColor = System.Drawing.Color.White
        Me.lblAirFlow02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow02.Location = New System.Drawing.Point(29, 331)
        Me.lblAirFlow02.Name = "lblAirFlow02"
        Me.lblAirFlow02.Size = New System.Drawing.Size(87, 18)
        Me.lblAirFlow02.TabIndex = 9
        Me.lblAirFlow02.Text = "0"
        Me.lblAirFlow02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraGauge02
        '
        Me.fraGauge02.Controls.Add(Me.lblGauge02_2)
        Me.fraGauge02.Controls.Add(Me.lblGauge02_1)
        Me.fraGauge02.Controls.Add(Me.lblGauge02_0)
        Me.fraGauge02.Controls.Add(Me.picGauge02)
        Me.fraGauge02.Location = New System.Drawing.Point(28, 19)
        Me.fraGauge02.Name = "fraGauge02"
        Me.fraGauge02.Size = New System.Drawing.Size(99, 304)
        Me.fraGauge02.TabIndex = 0
        '
        'lblGauge02_2
        '
        Me.lblGauge02_2.AutoSize = True
        Me.lblGauge02_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge02_2.Location = New System.Drawing.Point(45, 64)
        Me.lblGauge02_2.Name = "lblGauge02_2"
        Me.lblGauge02_2.Size = New System.Drawing.Size(31, 13)
        Me.lblGauge02_2.TabIndex = 9
        Me.lblGauge02_2.Text = "Max."
        '
        'lblGauge02_1
        '
        Me.lblGauge02_1.AutoSize = True
        Me.lblGauge02_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge02_1.Location = New System.Drawing.Point(45, 147)
        Me.lblGauge02_1.Name = "lblGauge02_1"
        Me.lblGauge02_1.Size = New System.Drawing.Size(24, 13)
        Me.lblGauge02_1.TabIndex = 8
        Me.lblGauge02_1.Text = "Soll"
        '
        'lblGauge02_0
        '
        Me.lblGauge02_0.AutoSize = True
        Me.lblGauge02_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge02_0.Location = New System.Drawing.Point(45, 225)
        Me.lblGauge02_0.Name = "lblGauge02_0"
        Me.lblGauge02_0.Size = New System.Drawing.Size(27, 13)
        Me.lblGauge02_0.TabIndex = 7
        Me.lblGauge02_0.Text = "Min."
        '
        'picGauge02
        '
        Me.picGauge02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGauge02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGauge02.Location = New System.Drawing.Point(16, 16)
        Me.picGauge02.Name = "picGauge02"
        Me.picGauge02.Size = New System.Drawing.Size(23, 270)
        Me.picGauge02.TabIndex = 0
        Me.picGauge02.TabStop = False
        '
        'fraTemperature02
        '
        Me.fraTemperature02.Controls.Add(Me.lblTemperature02)
        Me.fraTemperature02.Location = New System.Drawing.Point(199, 314)
        Me.fraTemperature02.Name = "fraTemperature02"
        Me.fraTemperature02.Size = New System.Drawing.Size(183, 58)
        Me.fraTemperature02.TabIndex = 130
        Me.fraTemperature02.TabStop = False
        Me.fraTemperature02.Text = "Luftstrom-Temperatur"
        '
        'lblTemperature02
        '
        Me.lblTemperature02.BackColor = System.Drawing.Color.White
        Me.lblTemperature02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature02.Location = New System.Drawing.Point(49, 25)
        Me.lblTemperature02.Name = "lblTemperature02"
        Me.lblTemperature02.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature02.TabIndex = 13
        Me.lblTemperature02.Text = "0,0 °C"
        Me.lblTemperature02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.fraMessagesMainboard)
        Me.TabPage3.Controls.Add(Me.fraMessagesReset)
        Me.TabPage3.Controls.Add(Me.fraMessagesDetector01)
        Me.TabPage3.Controls.Add(Me.fraMessagesDetector02)
        Me.TabPage3.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(686, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'fraMessagesMainboard
        '
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardWrongSens02)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardWrongSens02)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardWrongSens01)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardWrongSens01)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardWrongLabel02)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardWrongLabel02)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardWrongLabel01)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardWrongLabel01)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardCommonError)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardCommonError)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardComFault)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardComFault)
        Me.fraMessagesMainboard.Location = New System.Drawing.Point(8, 8)
        Me.fraMessagesMainboard.Name = "fraMessagesMainboard"
        Me.fraMessagesMainboard.Size = New System.Drawing.Size(671, 84)
        Me.fraMessagesMainboard.TabIndex = 86
        Me.fraMessagesMainboard.TabStop = False
        Me.fraMessagesMainboard.Text = "Grundplatine"
        '
        'lblErrMainboardWrongSens02
        '
        Me.lblErrMainboardWrongSens02.AutoSize = True
        Me.lblErrMainboardWrongSens02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardWrongSens02.Location = New System.Drawing.Point(63, 61)
        Me.lblErrMainboardWrongSens02.Name = "lblErrMainboardWrongSens02"
        Me.lblErrMainboardWrongSens02.Size = New System.Drawing.Size(178, 13)
        Me.lblErrMainboardWrongSens02.TabIndex = 53
        Me.lblErrMainboardWrongSens02.Text = "Falsche Sensibilität Detektormodul 2"
        '
        'picErrMainboardWrongSens02
        '
        Me.picErrMainboardWrongSens02.BackColor = System.Drawing.Color.White
        Me.picErrMainboardWrongSens02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardWrongSens02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardWrongSens02.Location = New System.Drawing.Point(31, 62)
        Me.picErrMainboardWrongSens02.Name = "picErrMainboardWrongSens02"
        Me.picErrMainboardWrongSens02.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardWrongSens02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardWrongSens02.TabIndex = 52
        Me.picErrMainboardWrongSens02.TabStop = False
        '
        'lblErrMainboardWrongSens01
        '
        Me.lblErrMainboardWrongSens01.AutoSize = True
        Me.lblErrMainboardWrongSens01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardWrongSens01.Location = New System.Drawing.Point(63, 41)
        Me.lblErrMainboardWrongSens01.Name = "lblErrMainboardWrongSens01"
        Me.lblErrMainboardWrongSens01.Size = New System.Drawing.Size(178, 13)
        Me.lblErrMainboardWrongSens01.TabIndex = 51
        Me.lblErrMainboardWrongSens01.Text = "Falsche Sensibilität Detektormodul 1"
        '
        'picErrMainboardWrongSens01
        '
        Me.picErrMainboardWrongSens01.BackColor = System.Drawing.Color.White
        Me.picErrMainboardWrongSens01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardWrongSens01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardWrongSens01.Location = New System.Drawing.Point(31, 42)
        Me.picErrMainboardWrongSens01.Name = "picErrMainboardWrongSens01"
        Me.picErrMainboardWrongSens01.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardWrongSens01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardWrongSens01.TabIndex = 50
        Me.picErrMainboardWrongSens01.TabStop = False
        '
        'lblErrMainboardWrongLabel02
        '
        Me.lblErrMainboardWrongLabel02.AutoSize = True
        Me.lblErrMainboardWrongLabel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardWrongLabel02.Location = New System.Drawing.Point(381, 61)
        Me.lblErrMainboardWrongLabel02.Name = "lblErrMainboardWrongLabel02"
        Me.lblErrMainboardWrongLabel02.Size = New System.Drawing.Size(171, 13)
        Me.lblErrMainboardWrongLabel02.TabIndex = 49
        Me.lblErrMainboardWrongLabel02.Text = "Falsche Kennung Detektormodul 2"
        '
        'picErrMainboardWrongLabel02
        '
        Me.picErrMainboardWrongLabel02.BackColor = System.Drawing.Color.White
        Me.picErrMainboardWrongLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardWrongLabel02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardWrongLabel02.Location = New System.Drawing.Point(349, 62)
        Me.picErrMainboardWrongLabel02.Name = "picErrMainboardWrongLabel02"
        Me.picErrMainboardWrongLabel02.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardWrongLabel02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardWrongLabel02.TabIndex = 48
        Me.picErrMainboardWrongLabel02.TabStop = False
        '
        'lblErrMainboardWrongLabel01
        '
        Me.lblErrMainboardWrongLabel01.AutoSize = True
        Me.lblErrMainboardWrongLabel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardWrongLabel01.Location = New System.Drawing.Point(381, 41)
        Me.lblErrMainboardWrongLabel01.Name = "lblErrMainboardWrongLabel01"
        Me.lblErrMainboardWrongLabel01.Size = New System.Drawing.Size(171, 13)
        Me.lblErrMainboardWrongLabel01.TabIndex = 47
        Me.lblErrMainboardWrongLabel01.Text = "Falsche Kennung Detektormodul 1"
        '
        'picErrMainboardWrongLabel01
        '
        Me.picErrMainboardWrongLabel01.BackColor = System.Drawing.Color.White
        Me.picErrMainboardWrongLabel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardWrongLabel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardWrongLabel01.Location = New System.Drawing.Point(349, 42)
        Me.picErrMainboardWrongLabel01.Name = "picErrMainboardWrongLabel01"
        Me.picErrMainboardWrongLabel01.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardWrongLabel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardWrongLabel01.TabIndex = 46
        Me.picErrMainboardWrongLabel01.TabStop = False
        '
        'lblErrMainboardCommonError
        '
        Me.lblErrMainboardCommonError.AutoSize = True
        Me.lblErrMainboardCommonError.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardCommonError.Location = New System.Drawing.Point(63, 21)
        Me.lblErrMainboardCommonError.Name = "lblErrMainboardCommonError"
        Me.lblErrMainboardCommonError.Size = New System.Drawing.Size(70, 13)
        Me.lblErrMainboardCommonError.TabIndex = 45
        Me.lblErrMainboardCommonError.Text = "Sammelfehler"
        '
        'picErrMainboardCommonError
        '
        Me.picErrMainboardCommonError.BackColor = System.Drawing.Color.White
        Me.picErrMainboardCommonError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardCommonError.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardCommonError.Location = New System.Drawing.Point(31, 22)
        Me.picErrMainboardCommonError.Name = "picErrMainboardCommonError"
        Me.picErrMainboardCommonError.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardCommonError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardCommonError.TabIndex = 44
        Me.picErrMainboardCommonError.TabStop = False
        '
        'lblErrMainboardComFault
        '
        Me.lblErrMainboardComFault.AutoSize = True
        Me.lblErrMainboardComFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardComFault.Location = New System.Drawing.Point(381, 21)
        Me.lblErrMainboardComFault.Name = "lblErrMainboardComFault"
        Me.lblErrMainboardComFault.Size = New System.Drawing.Size(110, 13)
        Me.lblErrMainboardComFault.TabIndex = 43
        Me.lblErrMainboardComFault.Text = "Kommunikationsfehler"
        '
        'picErrMainboardComFault
        '
        Me.picErrMainboardComFault.BackColor = System.Drawing.Color.White
        Me.picErrMainboardComFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardComFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardComFault.Location = New System.Drawing.Point(349, 22)
        Me.picErrMainboardComFault.Name = "picErrMainboardComFault"
        Me.picErrMainboardComFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardComFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardComFault.TabIndex = 42
        Me.picErrMainboardComFault.TabStop = False
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        Me.fraMessagesReset.Location = New System.Drawing.Point(516, 318)
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.fraMessagesReset.Size = New System.Drawing.Size(163, 54)
        Me.fraMessagesReset.TabIndex = 39
        Me.fraMessagesReset.TabStop = False
        Me.fraMessagesReset.Text = "Gespeicherte Meldungen"
        '
        'btnMessagesReset
        '
        Me.btnMessagesReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMessagesReset.Location = New System.Drawing.Point(35, 18)
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.btnMessagesReset.Size = New System.Drawing.Size(100, 25)
        Me.btnMessagesReset.TabIndex = 31
        Me.btnMessagesReset.Text = "Rückstellen"
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'fraMessagesDetector01
        '
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrDetectorComFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrDetectorComFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrAirflowTooSmall01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrAirflowTooSmall01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrAirflowTooLarge01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrAirflowTooLarge01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrDetectorDusty01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrAirPressure01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrDetectorDusty01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrProgramFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrAirPressure01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrProgramFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrDetectorFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrDetectorFault01)
        Me.fraMessagesDetector01.Controls.Add(Me.lblErrAirflowLimit01)
        Me.fraMessagesDetector01.Controls.Add(Me.picErrAirflowLimit01)
        Me.fraMessagesDetector01.Location = New System.Drawing.Point(8, 98)
        Me.fraMessagesDetector01.Name = "fraMessagesDetector01"
        Me.fraMessagesDetector01.Size = New System.Drawing.Size(671, 104)
        Me.fraMessagesDetector01.TabIndex = 37
        Me.fraMessagesDetector01.TabStop = False
        Me.fraMessagesDetector01.Text = "Detektormodul 1"
        '
        'lblErrDetectorComFault01
        '
        Me.lblErrDetectorComFault01.AutoSize = True
        Me.lblErrDetectorComFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorComFault01.Location = New System.Drawing.Point(381, 21)
        Me.lblErrDetectorComFault01.Name = "lblErrDetectorComFault01"
        Me.lblErrDetectorComFault01.Size = New System.Drawing.Size(110, 13)
        Me.lblErrDetectorComFault01.TabIndex = 50
        Me.lblErrDetectorComFault01.Text = "Kommunikationsfehler"
        '
        'picErrDetectorComFault01
        '
        Me.picErrDetectorComFault01.BackColor = System.Drawing.Color.White
        Me.picErrDetectorComFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorComFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorComFault01.Location = New System.Drawing.Point(349, 22)
        Me.picErrDetectorComFault01.Name = "picErrDetectorComFault01"
        Me.picErrDetectorComFault01.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorComFault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorComFault01.TabIndex = 49
        Me.picErrDetectorComFault01.TabStop = False
        '
        'lblErrAirflowTooSmall01
        '
        Me.lblErrAirflowTooSmall01.AutoSize = True
        Me.lblErrAirflowTooSmall01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooSmall01.Location = New System.Drawing.Point(381, 81)
        Me.lblErrAirflowTooSmall01.Name = "lblErrAirflowTooSmall01"
        Me.lblErrAirflowTooSmall01.Size = New System.Drawing.Size(89, 13)
        Me.lblErrAirflowTooSmall01.TabIndex = 48
        Me.lblErrAirflowTooSmall01.Text = "Luftstrom zu klein"
        '
        'picErrAirflowTooSmall01
        '
        Me.picErrAirflowTooSmall01.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooSmall01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooSmall01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooSmall01.Location = New System.Drawing.Point(349, 82)
        Me.picErrAirflowTooSmall01.Name = "picErrAirflowTooSmall01"
        Me.picErrAirflowTooSmall01.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooSmall01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooSmall01.TabIndex = 47
        Me.picErrAirflowTooSmall01.TabStop = False
        '
        'lblErrAirflowTooLarge01
        '
        Me.lblErrAirflowTooLarge01.AutoSize = True
        Me.lblErrAirflowTooLarge01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooLarge01.Location = New System.Drawing.Point(381, 61)
        Me.lblErrAirflowTooLarge01.Name = "lblErrAirflowTooLarge01"
        Me.lblErrAirflowTooLarge01.Size = New System.Drawing.Size(88, 13)
        Me.lblErrAirflowTooLarge01.TabIndex = 46
        Me.lblErrAirflowTooLarge01.Text = "Luftstrom zu groß"
        '
        'picErrAirflowTooLarge01
        '
        Me.picErrAirflowTooLarge01.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooLarge01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooLarge01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooLarge01.Location = New System.Drawing.Point(349, 62)
        Me.picErrAirflowTooLarge01.Name = "picErrAirflowTooLarge01"
        Me.picErrAirflowTooLarge01.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooLarge01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooLarge01.TabIndex = 45
        Me.picErrAirflowTooLarge01.TabStop = False
        '
        'lblErrDetectorDusty01
        '
        Me.lblErrDetectorDusty01.AutoSize = True
        Me.lblErrDetectorDusty01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorDusty01.Location = New System.Drawing.Point(63, 61)
        Me.lblErrDetectorDusty01.Name = "lblErrDetectorDusty01"
        Me.lblErrDetectorDusty01.Size = New System.Drawing.Size(136, 13)
        Me.lblErrDetectorDusty01.TabIndex = 40
        Me.lblErrDetectorDusty01.Text = "Detektormodul verschmutzt"
        '
        'lblErrAirPressure01
        '
        Me.lblErrAirPressure01.AutoSize = True
        Me.lblErrAirPressure01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure01.Location = New System.Drawing.Point(63, 81)
        Me.lblErrAirPressure01.Name = "lblErrAirPressure01"
        Me.lblErrAirPressure01.Size = New System.Drawing.Size(199, 13)
        Me.lblErrAirPressure01.TabIndex = 42
        Me.lblErrAirPressure01.Text = "Druck außerhalb gültigen Bereichs / Poti"
        '
        'picErrDetectorDusty01
        '
        Me.picErrDetectorDusty01.BackColor = System.Drawing.Color.White
        Me.picErrDetectorDusty01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorDusty01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorDusty01.Location = New System.Drawing.Point(31, 62)
        Me.picErrDetectorDusty01.Name = "picErrDetectorDusty01"
        Me.picErrDetectorDusty01.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorDusty01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorDusty01.TabIndex = 39
        Me.picErrDetectorDusty01.TabStop = False
        '
        'lblErrProgramFault01
        '
        Me.lblErrProgramFault01.AutoSize = True
        Me.lblErrProgramFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrProgramFault01.Location = New System.Drawing.Point(63, 41)
        Me.lblErrProgramFault01.Name = "lblErrProgramFault01"
        Me.lblErrProgramFault01.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault01.TabIndex = 41
        Me.lblErrProgramFault01.Text = "Programmstörung"
        '
        'picErrAirPressure01
        '
        Me.picErrAirPressure01.BackColor = System.Drawing.Color.White
        Me.picErrAirPressure01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirPressure01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirPressure01.Location = New System.Drawing.Point(31, 82)
        Me.picErrAirPressure01.Name = "picErrAirPressure01"
        Me.picErrAirPressure01.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirPressure01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirPressure01.TabIndex = 41
        Me.picErrAirPressure01.TabStop = False
        '
        'picErrProgramFault01
        '
        Me.picErrProgramFault01.BackColor = System.Drawing.Color.White
        Me.picErrProgramFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrProgramFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrProgramFault01.Location = New System.Drawing.Point(31, 42)
        Me.picErrProgramFault01.Name = "picErrProgramFault01"
        Me.picErrProgramFault01.Size = New System.Drawing.Size(26, 10)
        Me.picErrProgramFault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrProgramFault01.TabIndex = 40
        Me.picErrProgramFault01.TabStop = False
        '
        'lblErrDetectorFault01
        '
        Me.lblErrDetectorFault01.AutoSize = True
        Me.lblErrDetectorFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorFault01.Location = New System.Drawing.Point(63, 21)
        Me.lblErrDetectorFault01.Name = "lblErrDetectorFault01"
        Me.lblErrDetectorFault01.Size = New System.Drawing.Size(111, 13)
        Me.lblErrDetectorFault01.TabIndex = 27
        Me.lblErrDetectorFault01.Text = "Detektormodul gestört"
        '
        'picErrDetectorFault01
        '
        Me.picErrDetectorFault01.BackColor = System.Drawing.Color.White
        Me.picErrDetectorFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorFault01.Location = New System.Drawing.Point(31, 22)
        Me.picErrDetectorFault01.Name = "picErrDetectorFault01"
        Me.picErrDetectorFault01.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorFault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorFault01.TabIndex = 26
        Me.picErrDetectorFault01.TabStop = False
        '
        'lblErrAirflowLimit01
        '
        Me.lblErrAirflowLimit01.AutoSize = True
        Me.lblErrAirflowLimit01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowLimit01.Location = New System.Drawing.Point(381, 41)
        Me.lblErrAirflowLimit01.Name = "lblErrAirflowLimit01"
        Me.lblErrAirflowLimit01.Size = New System.Drawing.Size(171, 13)
        Me.lblErrAirflowLimit01.TabIndex = 25
        Me.lblErrAirflowLimit01.Text = "Luftstromregler - Grenzwert erreicht"
        '
        'picErrAirflowLimit01
        '
        Me.picErrAirflowLimit01.BackColor = System.Drawing.Color.White
        Me.picErrAirflowLimit01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowLimit01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowLimit01.Location = New System.Drawing.Point(349, 42)
        Me.picErrAirflowLimit01.Name = "picErrAirflowLimit01"
        Me.picErrAirflowLimit01.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit01.TabIndex = 24
        Me.picErrAirflowLimit01.TabStop = False
        '
        'fraMessagesDetector02
        '
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrDetectorComFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrDetectorComFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrAirflowTooSmall02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrAirflowTooSmall02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrAirflowTooLarge02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrAirflowTooLarge02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrDetectorDusty02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrAirPressure02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrDetectorDusty02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrProgramFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrAirPressure02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrProgramFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrDetectorFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrDetectorFault02)
        Me.fraMessagesDetector02.Controls.Add(Me.lblErrAirflowLimit02)
        Me.fraMessagesDetector02.Controls.Add(Me.picErrAirflowLimit02)
        Me.fraMessagesDetector02.Location = New System.Drawing.Point(8, 208)
        Me.fraMessagesDetector02.Name = "fraMessagesDetector02"
        Me.fraMessagesDetector02.Size = New System.Drawing.Size(671, 104)
        Me.fraMessagesDetector02.TabIndex = 87
        Me.fraMessagesDetector02.TabStop = False
        Me.fraMessagesDetector02.Text = "Detektormodul 2"
        '
        'lblErrDetectorComFault02
        '
        Me.lblErrDetectorComFault02.AutoSize = True
        Me.lblErrDetectorComFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorComFault02.Location = New System.Drawing.Point(381, 21)
        Me.lblErrDetectorComFault02.Name = "lblErrDetectorComFault02"
        Me.lblErrDetectorComFault02.Size = New System.Drawing.Size(110, 13)
        Me.lblErrDetectorComFault02.TabIndex = 50
        Me.lblErrDetectorComFault02.Text = "Kommunikationsfehler"
        '
        'picErrDetectorComFault02
        '
        Me.picErrDetectorComFault02.BackColor = System.Drawing.Color.White
        Me.picErrDetectorComFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorComFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorComFault02.Location = New System.Drawing.Point(349, 22)
        Me.picErrDetectorComFault02.Name = "picErrDetectorComFault02"
        Me.picErrDetectorComFault02.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorComFault02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorComFault02.TabIndex = 49
        Me.picErrDetectorComFault02.TabStop = False
        '
        'lblErrAirflowTooSmall02
        '
        Me.lblErrAirflowTooSmall02.AutoSize = True
        Me.lblErrAirflowTooSmall02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooSmall02.Location = New System.Drawing.Point(381, 81)
        Me.lblErrAirflowTooSmall02.Name = "lblErrAirflowTooSmall02"
        Me.lblErrAirflowTooSmall02.Size = New System.Drawing.Size(89, 13)
        Me.lblErrAirflowTooSmall02.TabIndex = 48
        Me.lblErrAirflowTooSmall02.Text = "Luftstrom zu klein"
        '
        'picErrAirflowTooSmall02
        '
        Me.picErrAirflowTooSmall02.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooSmall02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooSmall02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooSmall02.Location = New System.Drawing.Point(349, 82)
        Me.picErrAirflowTooSmall02.Name = "picErrAirflowTooSmall02"
        Me.picErrAirflowTooSmall02.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooSmall02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooSmall02.TabIndex = 47
        Me.picErrAirflowTooSmall02.TabStop = False
        '
        'lblErrAirflowTooLarge02
        '
        Me.lblErrAirflowTooLarge02.AutoSize = True
        Me.lblErrAirflowTooLarge02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooLarge02.Location = New System.Drawing.Point(381, 61)
        Me.lblErrAirflowTooLarge02.Name = "lblErrAirflowTooLarge02"
        Me.lblErrAirflowTooLarge02.Size = New System.Drawing.Size(88, 13)
        Me.lblErrAirflowTooLarge02.TabIndex = 46
        Me.lblErrAirflowTooLarge02.Text = "Luftstrom zu groß"
        '
        'picErrAirflowTooLarge02
        '
        Me.picErrAirflowTooLarge02.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooLarge02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooLarge02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooLarge02.Location = New System.Drawing.Point(349, 62)
        Me.picErrAirflowTooLarge02.Name = "picErrAirflowTooLarge02"
        Me.picErrAirflowTooLarge02.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooLarge02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooLarge02.TabIndex = 45
        Me.picErrAirflowTooLarge02.TabStop = False
        '
        'lblErrDetectorDusty02
        '
        Me.lblErrDetectorDusty02.AutoSize = True
        Me.lblErrDetectorDusty02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorDusty02.Location = New System.Drawing.Point(63, 61)
        Me.lblErrDetectorDusty02.Name = "lblErrDetectorDusty02"
        Me.lblErrDetectorDusty02.Size = New System.Drawing.Size(136, 13)
        Me.lblErrDetectorDusty02.TabIndex = 40
        Me.lblErrDetectorDusty02.Text = "Detektormodul verschmutzt"
        '
        'lblErrAirPressure02
        '
        Me.lblErrAirPressure02.AutoSize = True
        Me.lblErrAirPressure02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure02.Location = New System.Drawing.Point(63, 81)
        Me.lblErrAirPressure02.Name = "lblErrAirPressure02"
        Me.lblErrAirPressure02.Size = New System.Drawing.Size(199, 13)
        Me.lblErrAirPressure02.TabIndex = 42
        Me.lblErrAirPressure02.Text = "Druck außerhalb gültigen Bereichs / Poti"
        '
        'picErrDetectorDusty02
        '
        Me.picErrDetectorDusty02.BackColor = System.Drawing.Color.White
        Me.picErrDetectorDusty02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorDusty02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorDusty02.Location = New System.Drawing.Point(31, 62)
        Me.picErrDetectorDusty02.Name = "picErrDetectorDusty02"
        Me.picErrDetectorDusty02.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorDusty02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorDusty02.TabIndex = 39
        Me.picErrDetectorDusty02.TabStop = False
        '
        'lblErrProgramFault02
        '
        Me.lblErrProgramFault02.AutoSize = True
        Me.lblErrProgramFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrProgramFault02.Location = New System.Drawing.Point(63, 41)
        Me.lblErrProgramFault02.Name = "lblErrProgramFault02"
        Me.lblErrProgramFault02.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault02.TabIndex = 41
        Me.lblErrProgramFault02.Text = "Programmstörung"
        '
        'picErrAirPressure02
        '
        Me.picErrAirPressure02.BackColor = System.Drawing.Color.White
        Me.picErrAirPressure02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirPressure02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirPressure02.Location = New System.Drawing.Point(31, 82)
        Me.picErrAirPressure02.Name = "picErrAirPressure02"
        Me.picErrAirPressure02.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirPressure02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirPressure02.TabIndex = 41
        Me.picErrAirPressure02.TabStop = False
        '
        'picErrProgramFault02
        '
        Me.picErrProgramFault02.BackColor = System.Drawing.Color.White
        Me.picErrProgramFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrProgramFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrProgramFault02.Location = New System.Drawing.Point(31, 42)
        Me.picErrProgramFault02.Name = "picErrProgramFault02"
        Me.picErrProgramFault02.Size = New System.Drawing.Size(26, 10)
        Me.picErrProgramFault02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrProgramFault02.TabIndex = 40
        Me.picErrProgramFault02.TabStop = False
        '
        'lblErrDetectorFault02
        '
        Me.lblErrDetectorFault02.AutoSize = True
        Me.lblErrDetectorFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorFault02.Location = New System.Drawing.Point(63, 21)
        Me.lblErrDetectorFault02.Name = "lblErrDetectorFault02"
        Me.lblErrDetectorFault02.Size = New System.Drawing.Size(111, 13)
        Me.lblErrDetectorFault02.TabIndex = 27
        Me.lblErrDetectorFault02.Text = "Detektormodul gestört"
        '
        'picErrDetectorFault02
        '
        Me.picErrDetectorFault02.BackColor = System.Drawing.Color.White
        Me.picErrDetectorFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorFault02.Location = New System.Drawing.Point(31, 22)
        Me.picErrDetectorFault02.Name = "picErrDetectorFault02"
        Me.picErrDetectorFault02.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorFault02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorFault02.TabIndex = 26
        Me.picErrDetectorFault02.TabStop = False
        '
        'lblErrAirflowLimit02
        '
        Me.lblErrAirflowLimit02.AutoSize = True
        Me.lblErrAirflowLimit02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowLimit02.Location = New System.Drawing.Point(381, 41)
        Me.lblErrAirflowLimit02.Name = "lblErrAirflowLimit02"
        Me.lblErrAirflowLimit02.Size = New System.Drawing.Size(171, 13)
        Me.lblErrAirflowLimit02.TabIndex = 25
        Me.lblErrAirflowLimit02.Text = "Luftstromregler - Grenzwert erreicht"
        '
        'picErrAirflowLimit02
        '
        Me.picErrAirflowLimit02.BackColor = System.Drawing.Color.White
        Me.picErrAirflowLimit02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowLimit02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowLimit02.Location = New System.Drawing.Point(349, 42)
        Me.picErrAirflowLimit02.Name = "picErrAirflowLimit02"
        Me.picErrAirflowLimit02.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit02.TabIndex = 24
        Me.picErrAirflowLimit02.TabStop = False
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(8, 318)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(502, 54)
        Me.fraMessagesLegend.TabIndex = 38
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        '
        'lblErrSavLegend
        '
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(381, 24)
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
        Me.picErrSavLegend.Location = New System.Drawing.Point(349, 25)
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
        Me.lblErrActLegend.Location = New System.Drawing.Point(63, 24)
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
        Me.picErrActLegend.Location = New System.Drawing.Point(31, 25)
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.picErrActLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrActLegend.TabIndex = 26
        Me.picErrActLegend.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.fraSoftwareMainbord01)
        Me.TabPage4.Controls.Add(Me.fraDetector01)
        Me.TabPage4.Controls.Add(Me.fraDetector02)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(686, 379)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'fraSoftwareMainbord01
        '
        Me.fraSoftwareMainbord01.Controls.Add(Me.lblSoftwareMainboardD01)
        Me.fraSoftwareMainbord01.Controls.Add(Me.lblSoftwareMainboard01)
        Me.fraSoftwareMainbord01.Location = New System.Drawing.Point(8, 326)
        Me.fraSoftwareMainbord01.Name = "fraSoftwareMainbord01"
        Me.fraSoftwareMainbord01.Size = New System.Drawing.Size(671, 46)
        Me.fraSoftwareMainbord01.TabIndex = 134
        Me.fraSoftwareMainbord01.TabStop = False
        '
        'lblSoftwareMainboardD01
        '
        Me.lblSoftwareMainboardD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboardD01.Location = New System.Drawing.Point(207, 19)
        Me.lblSoftwareMainboardD01.Name = "lblSoftwareMainboardD01"
        Me.lblSoftwareMainboardD01.Size = New System.Drawing.Size(347, 13)
        Me.lblSoftwareMainboardD01.TabIndex = 61
        Me.lblSoftwareMainboardD01.Text = "Grundplatine Softwarenummer"
        Me.lblSoftwareMainboardD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftwareMainboard01
        '
        Me.lblSoftwareMainboard01.BackColor = System.Drawing.Color.White
        Me.lblSoftwareMainboard01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareMainboard01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboard01.Location = New System.Drawing.Point(560, 16)
        Me.lblSoftwareMainboard01.Name = "lblSoftwareMainboard01"
        Me.lblSoftwareMainboard01.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareMainboard01.TabIndex = 60
        Me.lblSoftwareMainboard01.Text = "0"
        Me.lblSoftwareMainboard01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraDetector01
        '
        Me.fraDetector01.Controls.Add(Me.lblSerialDetectorD01)
        Me.fraDetector01.Controls.Add(Me.lblSoftwareDetectorD01)
        Me.fraDetector01.Controls.Add(Me.lblSoftwareDetector01)
        Me.fraDetector01.Controls.Add(Me.lblSerialDetector01)
        Me.fraDetector01.Controls.Add(Me.lblSensitivityD01)
        Me.fraDetector01.Controls.Add(Me.lblSensitivity01)
        Me.fraDetector01.Controls.Add(Me.lblAlarmDelayD01)
        Me.fraDetector01.Controls.Add(Me.lblAlarmDelay01)
        Me.fraDetector01.Controls.Add(Me.lblAirflowThreshold01)
        Me.fraDetector01.Controls.Add(Me.lblAirflowThresholdD01)
        Me.fraDetector01.Controls.Add(Me.lblFaultDelay01)
        Me.fraDetector01.Controls.Add(Me.lblFaultDelayD01)
        Me.fraDetector01.Controls.Add(Me.chkFaultLatch01)
        Me.fraDetector01.Controls.Add(Me.lblFaultLatchD01)
        Me.fraDetector01.Controls.Add(Me.chkLogicSens01)
        Me.fraDetector01.Controls.Add(Me.lblLogicSensD01)
        Me.fraDetector01.Location = New System.Drawing.Point(8, 8)
        Me.fraDetector01.Name = "fraDetector01"
        Me.fraDetector01.Size = New System.Drawing.Size(332, 312)
        Me.fraDetector01.TabIndex = 85
        Me.fraDetector01.TabStop = False
        Me.fraDetector01.Text = "Detektormodul"
        '
        'lblSerialDetectorD01
        '
        Me.lblSerialDetectorD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetectorD01.Location = New System.Drawing.Point(66, 272)
        Me.lblSerialDetectorD01.Name = "lblSerialDetectorD01"
        Me.lblSerialDetectorD01.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDetectorD01.TabIndex = 85
        Me.lblSerialDetectorD01.Text = "Seriennummer"
        Me.lblSerialDetectorD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftwareDetectorD01
        '
        Me.lblSoftwareDetectorD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetectorD01.Location = New System.Drawing.Point(70, 247)
        Me.lblSoftwareDetectorD01.Name = "lblSoftwareDetectorD01"
        Me.lblSoftwareDetectorD01.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareDetectorD01.TabIndex = 59
        Me.lblSoftwareDetectorD01.Text = "Software-Nummer"
        Me.lblSoftwareDetectorD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftwareDetector01
        '
        Me.lblSoftwareDetector01.BackColor = System.Drawing.Color.White
        Me.lblSoftwareDetector01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareDetector01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetector01.Location = New System.Drawing.Point(221, 244)
        Me.lblSoftwareDetector01.Name = "lblSoftwareDetector01"
        Me.lblSoftwareDetector01.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareDetector01.TabIndex = 58
        Me.lblSoftwareDetector01.Text = "0"
        Me.lblSoftwareDetector01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSerialDetector01
        '
        Me.lblSerialDetector01.BackColor = System.Drawing.Color.White
        Me.lblSerialDetector01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDetector01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetector01.Location = New System.Drawing.Point(221, 270)
        Me.lblSerialDetector01.Name = "lblSerialDetector01"
        Me.lblSerialDetector01.Size = New System.Drawing.Size(75, 18)
        Me.lblSerialDetector01.TabIndex = 84
        Me.lblSerialDetector01.Text = "0"
        Me.lblSerialDetector01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSensitivityD01
        '
        Me.lblSensitivityD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD01.Location = New System.Drawing.Point(51, 35)
        Me.lblSensitivityD01.Name = "lblSensitivityD01"
        Me.lblSensitivityD01.Size = New System.Drawing.Size(164, 13)
        Me.lblSensitivityD01.TabIndex = 3
        Me.lblSensitivityD01.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSensitivity01
        '
        Me.lblSensitivity01.BackColor = System.Drawing.Color.White
        Me.lblSensitivity01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity01.Location = New System.Drawing.Point(221, 32)
        Me.lblSensitivity01.Name = "lblSensitivity01"
        Me.lblSensitivity01.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity01.TabIndex = 4
        Me.lblSensitivity01.Text = "0,000"
        Me.lblSensitivity01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmDelayD01
        '
        Me.lblAlarmDelayD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD01.Location = New System.Drawing.Point(51, 61)
        Me.lblAlarmDelayD01.Name = "lblAlarmDelayD01"
        Me.lblAlarmDelayD01.Size = New System.Drawing.Size(164, 13)
        Me.lblAlarmDelayD01.TabIndex = 7
        Me.lblAlarmDelayD01.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAlarmDelay01
        '
        Me.lblAlarmDelay01.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay01.Location = New System.Drawing.Point(221, 58)
        Me.lblAlarmDelay01.Name = "lblAlarmDelay01"
        Me.lblAlarmDelay01.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay01.TabIndex = 8
        Me.lblAlarmDelay01.Text = "0"
        Me.lblAlarmDelay01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirflowThreshold01
        '
        Me.lblAirflowThreshold01.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold01.Location = New System.Drawing.Point(221, 84)
        Me.lblAirflowThreshold01.Name = "lblAirflowThreshold01"
        Me.lblAirflowThreshold01.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold01.TabIndex = 15
        Me.lblAirflowThreshold01.Text = "0"
        Me.lblAirflowThreshold01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirflowThresholdD01
        '
        Me.lblAirflowThresholdD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD01.Location = New System.Drawing.Point(51, 87)
        Me.lblAirflowThresholdD01.Name = "lblAirflowThresholdD01"
        Me.lblAirflowThresholdD01.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD01.TabIndex = 14
        Me.lblAirflowThresholdD01.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFaultDelay01
        '
        Me.lblFaultDelay01.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay01.Location = New System.Drawing.Point(221, 110)
        Me.lblFaultDelay01.Name = "lblFaultDelay01"
        Me.lblFaultDelay01.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay01.TabIndex = 23
        Me.lblFaultDelay01.Text = "0"
        Me.lblFaultDelay01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaultDelayD01
        '
        Me.lblFaultDelayD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD01.Location = New System.Drawing.Point(51, 103)
        Me.lblFaultDelayD01.Name = "lblFaultDelayD01"
        Me.lblFaultDelayD01.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD01.TabIndex = 22
        Me.lblFaultDelayD01.Text = "Störungsverzögerung"
        Me.lblFaultDelayD01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFaultLatch01
        '
        Me.chkFaultLatch01.AutoSize = True
        Me.chkFaultLatch01.Enabled = False
        Me.chkFaultLatch01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch01.Location = New System.Drawing.Point(250, 139)
        Me.chkFaultLatch01.Name = "chkFaultLatch01"
        Me.chkFaultLatch01.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch01.TabIndex = 27
        Me.chkFaultLatch01.UseVisualStyleBackColor = True
        '
        'lblFaultLatchD01
        '
        Me.lblFaultLatchD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD01.Location = New System.Drawing.Point(47, 139)
        Me.lblFaultLatchD01.Name = "lblFaultLatchD01"
        Me.lblFaultLatchD01.Size = New System.Drawing.Size(168, 13)
        Me.lblFaultLatchD01.TabIndex = 28
        Me.lblFaultLatchD01.Text = "Störungsanzeige speichernd"
        Me.lblFaultLatchD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkLogicSens01
        '
        Me.chkLogicSens01.AutoSize = True
        Me.chkLogicSens01.Enabled = False
        Me.chkLogicSens01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens01.Location = New System.Drawing.Point(250, 165)
        Me.chkLogicSens01.Name = "chkLogicSens01"
        Me.chkLogicSens01.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens01.TabIndex = 29
        Me.chkLogicSens01.UseVisualStyleBackColor = True
        '
        'lblLogicSensD01
        '
        Me.lblLogicSensD01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD01.Location = New System.Drawing.Point(64, 165)
        Me.lblLogicSensD01.Name = "lblLogicSensD01"
        Me.lblLogicSensD01.Size = New System.Drawing.Size(151, 13)
        Me.lblLogicSensD01.TabIndex = 31
        Me.lblLogicSensD01.Text = "LOGIC·SENS"
        Me.lblLogicSensD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fraDetector02
        '
        Me.fraDetector02.Controls.Add(Me.lblSerialDetectorD02)
        Me.fraDetector02.Controls.Add(Me.lblSerialDetector02)
        Me.fraDetector02.Controls.Add(Me.lblSoftwareDetectorD02)
        Me.fraDetector02.Controls.Add(Me.lblSoftwareDetector02)
        Me.fraDetector02.Controls.Add(Me.lblSensitivityD02)
        Me.fraDetector02.Controls.Add(Me.lblSensitivity02)
        Me.fraDetector02.Controls.Add(Me.lblAlarmDelayD02)
        Me.fraDetector02.Controls.Add(Me.lblAlarmDelay02)
        Me.fraDetector02.Controls.Add(Me.lblAirflowThreshold02)
        Me.fraDetector02.Controls.Add(Me.lblAirflowThresholdD02)
        Me.fraDetector02.Controls.Add(Me.lblFaultDelay02)
        Me.fraDetector02.Controls.Add(Me.lblFaultDelayD02)
        Me.fraDetector02.Controls.Add(Me.chkFaultLatch02)
        Me.fraDetector02.Controls.Add(Me.lblFaultLatchD02)
        Me.fraDetector02.Controls.Add(Me.chkLogicSens02)
        Me.fraDetector02.Controls.Add(Me.lblLogicSensD02)
        Me.fraDetector02.Location = New System.Drawing.Point(347, 8)
        Me.fraDetector02.Name = "fraDetector02"
        Me.fraDetector02.Size = New System.Drawing.Size(332, 312)
        Me.fraDetector02.TabIndex = 85
        Me.fraDetector02.TabStop = False
        Me.fraDetector02.Text = "Detektormodul"
        '
        'lblSerialDetectorD02
        '
        Me.lblSerialDetectorD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetectorD02.Location = New System.Drawing.Point(66, 273)
        Me.lblSerialDetectorD02.Name = "lblSerialDetectorD02"
        Me.lblSerialDetectorD02.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDetectorD02.TabIndex = 89
        Me.lblSerialDetectorD02.Text = "Seriennummer"
        Me.lblSerialDetectorD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSerialDetector02
        '
        Me.lblSerialDetector02.BackColor = System.Drawing.Color.White
        Me.lblSerialDetector02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDetector02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetector02.Location = New System.Drawing.Point(221, 270)
        Me.lblSerialDetector02.Name = "lblSerialDetector02"
        Me.lblSerialDetector02.Size = New System.Drawing.Size(75, 18)
        Me.lblSerialDetector02.TabIndex = 88
        Me.lblSerialDetector02.Text = "0"
        Me.lblSerialDetector02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoftwareDetectorD02
        '
        Me.lblSoftwareDetectorD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetectorD02.Location = New System.Drawing.Point(70, 247)
        Me.lblSoftwareDetectorD02.Name = "lblSoftwareDetectorD02"
        Me.lblSoftwareDetectorD02.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareDetectorD02.TabIndex = 59
        Me.lblSoftwareDetectorD02.Text = "Software-Nummer"
        Me.lblSoftwareDetectorD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftwareDetector02
        '
        Me.lblSoftwareDetector02.BackColor = System.Drawing.Color.White
        Me.lblSoftwareDetector02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareDetector02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetector02.Location = New System.Drawing.Point(221, 244)
        Me.lblSoftwareDetector02.Name = "lblSoftwareDetector02"
        Me.lblSoftwareDetector02.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareDetector02.TabIndex = 58
        Me.lblSoftwareDetector02.Text = "0"
        Me.lblSoftwareDetector02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSensitivityD02
        '
        Me.lblSensitivityD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD02.Location = New System.Drawing.Point(51, 35)
        Me.lblSensitivityD02.Name = "lblSensitivityD02"
        Me.lblSensitivityD02.Size = New System.Drawing.Size(164, 13)
        Me.lblSensitivityD02.TabIndex = 3
        Me.lblSensitivityD02.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSensitivity02
        '
        Me.lblSensitivity02.BackColor = System.Drawing.Color.White
        Me.lblSensitivity02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity02.Location = New System.Drawing.Point(221, 32)
        Me.lblSensitivity02.Name = "lblSensitivity02"
        Me.lblSensitivity02.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity02.TabIndex = 4
        Me.lblSensitivity02.Text = "0,000"
        Me.lblSensitivity02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmDelayD02
        '
        Me.lblAlarmDelayD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD02.Location = New System.Drawing.Point(51, 61)
        Me.lblAlarmDelayD02.Name = "lblAlarmDelayD02"
        Me.lblAlarmDelayD02.Size = New System.Drawing.Size(164, 13)
        Me.lblAlarmDelayD02.TabIndex = 7
        Me.lblAlarmDelayD02.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAlarmDelay02
        '
        Me.lblAlarmDelay02.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay02.Location = New System.Drawing.Point(221, 58)
        Me.lblAlarmDelay02.Name = "lblAlarmDelay02"
        Me.lblAlarmDelay02.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay02.TabIndex = 8
        Me.lblAlarmDelay02.Text = "0"
        Me.lblAlarmDelay02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirflowThreshold02
        '
        Me.lblAirflowThreshold02.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold02.Location = New System.Drawing.Point(221, 84)
        Me.lblAirflowThreshold02.Name = "lblAirflowThreshold02"
        Me.lblAirflowThreshold02.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold02.TabIndex = 15
        Me.lblAirflowThreshold02.Text = "0"
        Me.lblAirflowThreshold02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirflowThresholdD02
        '
        Me.lblAirflowThresholdD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD02.Location = New System.Drawing.Point(51, 87)
        Me.lblAirflowThresholdD02.Name = "lblAirflowThresholdD02"
        Me.lblAirflowThresholdD02.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD02.TabIndex = 14
        Me.lblAirflowThresholdD02.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFaultDelay02
        '
        Me.lblFaultDelay02.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay02.Location = New System.Drawing.Point(221, 110)
        Me.lblFaultDelay02.Name = "lblFaultDelay02"
        Me.lblFaultDelay02.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay02.TabIndex = 23
        Me.lblFaultDelay02.Text = "0"
        Me.lblFaultDelay02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaultDelayD02
        '
        Me.lblFaultDelayD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD02.Location = New System.Drawing.Point(51, 103)
        Me.lblFaultDelayD02.Name = "lblFaultDelayD02"
        Me.lblFaultDelayD02.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD02.TabIndex = 22
        Me.lblFaultDelayD02.Text = "Störungsverzögerung"
        Me.lblFaultDelayD02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFaultLatch02
        '
        Me.chkFaultLatch02.AutoSize = True
        Me.chkFaultLatch02.Enabled = False
        Me.chkFaultLatch02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch02.Location = New System.Drawing.Point(250, 139)
        Me.chkFaultLatch02.Name = "chkFaultLatch02"
        Me.chkFaultLatch02.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch02.TabIndex = 27
        Me.chkFaultLatch02.UseVisualStyleBackColor = True
        '
        'lblFaultLatchD02
        '
        Me.lblFaultLatchD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD02.Location = New System.Drawing.Point(47, 139)
        Me.lblFaultLatchD02.Name = "lblFaultLatchD02"
        Me.lblFaultLatchD02.Size = New System.Drawing.Size(168, 13)
        Me.lblFaultLatchD02.TabIndex = 28
        Me.lblFaultLatchD02.Text = "Störungsanzeige speichernd"
        Me.lblFaultLatchD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkLogicSens02
        '
        Me.chkLogicSens02.AutoSize = True
        Me.chkLogicSens02.Enabled = False
        Me.chkLogicSens02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens02.Location = New System.Drawing.Point(250, 165)
        Me.chkLogicSens02.Name = "chkLogicSens02"
        Me.chkLogicSens02.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens02.TabIndex = 29
        Me.chkLogicSens02.UseVisualStyleBackColor = True
        '
        'lblLogicSensD02
        '
        Me.lblLogicSensD02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD02.Location = New System.Drawing.Point(64, 165)
        Me.lblLogicSensD02.Name = "lblLogicSensD02"
        Me.lblLogicSensD02.Size = New System.Drawing.Size(151, 13)
        Me.lblLogicSensD02.TabIndex = 31
        Me.lblLogicSensD02.Text = "LOGIC·SENS"
        Me.lblLogicSensD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(44, 444)
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.lblLED_RX1.Size = New System.Drawing.Size(49, 13)
        Me.lblLED_RX1.TabIndex = 89
        Me.lblLED_RX1.Text = "Empfang"
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(12, 446)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 88
        Me.picLED_RX.TabStop = False
        '
        'picHelpMnu
        '
        Me.picHelpMnu.Location = New System.Drawing.Point(1091, 95)
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.picHelpMnu.Size = New System.Drawing.Size(37, 28)
        Me.picHelpMnu.TabIndex = 90
        Me.picHelpMnu.TabStop = False
        '
        'frmM08HTTSLSNDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 466)
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmM08HTTSLSNDisplay"
        Me.Text = "frmM08HTTSLSNDisplay"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraResetAlarm01.ResumeLayout(False)
        Me.fraTemperature01.ResumeLayout(False)
        Me.fraSmokelevel01.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        Me.fraAlarmInfoLevel01.ResumeLayout(False)
        Me.fraAlarmInfoLevel01.PerformLayout()
        CType(Me.picAlarmInfoLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmInfoLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmInfoLevelLine01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmPreLevel01.ResumeLayout(False)
        Me.fraAlarmPreLevel01.PerformLayout()
        CType(Me.picAlarmPreLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmPreLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmPreLevelLine01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmLevel01.ResumeLayout(False)
        Me.fraAlarmLevel01.PerformLayout()
        CType(Me.picAlarmLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraStatus01.ResumeLayout(False)
        Me.fraStatus01.PerformLayout()
        CType(Me.picLEDLSNready01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirFlow01.ResumeLayout(False)
        Me.fraGauge01.ResumeLayout(False)
        Me.fraGauge01.PerformLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDetectorState01.ResumeLayout(False)
        Me.fraGraph02.ResumeLayout(False)
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.fraStatus02.ResumeLayout(False)
        Me.fraStatus02.PerformLayout()
        CType(Me.picLEDLSNready02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFault02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSmokelevel02.ResumeLayout(False)
        Me.fraGraph03.ResumeLayout(False)
        Me.fraAlarmInfoLevel02.ResumeLayout(False)
        Me.fraAlarmInfoLevel02.PerformLayout()
        CType(Me.picAlarmInfoLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmInfoLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmInfoLevelLine02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmPreLevel02.ResumeLayout(False)
        Me.fraAlarmPreLevel02.PerformLayout()
        CType(Me.picAlarmPreLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmPreLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmPreLevelLine02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmLevel02.ResumeLayout(False)
        Me.fraAlarmLevel02.PerformLayout()
        CType(Me.picAlarmLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDAlarmLevel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDetectorState02.ResumeLayout(False)
        Me.fraGraph04.ResumeLayout(False)
        CType(Me.picGraph04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraResetAlarm02.ResumeLayout(False)
        Me.fraAirFlow02.ResumeLayout(False)
        Me.fraGauge02.ResumeLayout(False)
        Me.fraGauge02.PerformLayout()
        CType(Me.picGauge02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTemperature02.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.fraMessagesMainboard.ResumeLayout(False)
        Me.fraMessagesMainboard.PerformLayout()
        CType(Me.picErrMainboardWrongSens02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardWrongSens01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardWrongLabel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardWrongLabel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardCommonError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardComFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraMessagesDetector01.ResumeLayout(False)
        Me.fraMessagesDetector01.PerformLayout()
        CType(Me.picErrDetectorComFault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooSmall01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooLarge01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorDusty01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirPressure01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrProgramFault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorFault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowLimit01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesDetector02.ResumeLayout(False)
        Me.fraMessagesDetector02.PerformLayout()
        CType(Me.picErrDetectorComFault02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooSmall02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooLarge02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorDusty02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirPressure02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrProgramFault02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorFault02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowLimit02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.fraSoftwareMainbord01.ResumeLayout(False)
        Me.fraDetector01.ResumeLayout(False)
        Me.fraDetector01.PerformLayout()
        Me.fraDetector02.ResumeLayout(False)
        Me.fraDetector02.PerformLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
