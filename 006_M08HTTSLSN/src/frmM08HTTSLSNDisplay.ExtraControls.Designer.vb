Imports System.Resources
Partial Class frmM08HTTSLSNDisplay
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblErrAirPressure01 As System.Windows.Forms.Label
    Friend WithEvents picErrDetectorDusty01 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrProgramFault01 As System.Windows.Forms.Label
    Friend WithEvents picErrAirPressure01 As System.Windows.Forms.PictureBox
    Friend WithEvents picErrProgramFault01 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrDetectorFault01 As System.Windows.Forms.Label
    Friend WithEvents picErrDetectorFault01 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrAirflowLimit01 As System.Windows.Forms.Label
    Friend WithEvents picErrAirflowLimit01 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    Friend WithEvents lblLSNready01 As System.Windows.Forms.Label
    Friend WithEvents lblLSNready02 As System.Windows.Forms.Label

    Friend WithEvents lblErrMainboardWrongLabel02 As System.Windows.Forms.Label
    Friend WithEvents picErrMainboardWrongLabel02 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrMainboardWrongSens01 As System.Windows.Forms.Label
    Friend WithEvents picErrMainboardWrongSens01 As System.Windows.Forms.PictureBox
    Friend WithEvents picErrMainboardWrongSens02 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrMainboardWrongSens02 As System.Windows.Forms.Label

    ''menus: top
    Friend WithEvents MnuDevDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''Logger
    Friend WithEvents MnuLoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLoggerShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents MnuHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picHelpMnu As System.Windows.Forms.PictureBox


End Class
