Partial Class frmTMuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCreateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCOMPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTemperatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCelsiusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFahrenheitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDeviceSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuShowLoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fraCustomer As System.Windows.Forms.Panel
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents fraSmokelevel As System.Windows.Forms.GroupBox
    Friend WithEvents fraGraph01 As System.Windows.Forms.Panel
    Friend WithEvents picGraph01 As System.Windows.Forms.PictureBox

    Friend WithEvents fraAlarmInfoLevel As System.Windows.Forms.Panel
    Friend WithEvents lblAlarmInfoLevel As System.Windows.Forms.Label
    Friend WithEvents picAlarmInfoLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDAlarmInfoLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarmInfoLevelLine As System.Windows.Forms.PictureBox

    Friend WithEvents fraAlarmPreLevel As System.Windows.Forms.Panel
    Friend WithEvents lblAlarmPreLevel As System.Windows.Forms.Label
    Friend WithEvents picAlarmPreLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDAlarmPreLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarmPreLevelLine As System.Windows.Forms.PictureBox

    Friend WithEvents fraAlarmLevel As System.Windows.Forms.Panel
    Friend WithEvents lblAlarmLevel As System.Windows.Forms.Label
    Friend WithEvents picAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarmLevelLine As System.Windows.Forms.PictureBox


    Friend WithEvents lblGraph01_4 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_10 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_9 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_8 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_7 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_6 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_5 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_3 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_2 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_1 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_0 As System.Windows.Forms.Label
    Friend WithEvents fraStatus As System.Windows.Forms.GroupBox
    Friend WithEvents lblPowerSupplyD As System.Windows.Forms.Label
End Class
