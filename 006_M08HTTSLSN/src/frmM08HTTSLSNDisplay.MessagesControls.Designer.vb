Partial Class frmM08HTTSLSNDisplay
	Inherits System.Windows.Forms.Form

	Friend WithEvents lblAlarmDelay02 As System.Windows.Forms.Label
	Friend WithEvents lblAirflowThreshold02 As System.Windows.Forms.Label
	Friend WithEvents lblAirflowThresholdD02 As System.Windows.Forms.Label
	Friend WithEvents lblFaultDelay02 As System.Windows.Forms.Label
	Friend WithEvents lblFaultDelayD02 As System.Windows.Forms.Label
	Friend WithEvents chkFaultLatch02 As System.Windows.Forms.CheckBox
	Friend WithEvents lblFaultLatchD02 As System.Windows.Forms.Label
	Friend WithEvents chkLogicSens02 As System.Windows.Forms.CheckBox
	Friend WithEvents lblLogicSensD02 As System.Windows.Forms.Label
	Friend WithEvents fraMessagesDetector02 As System.Windows.Forms.GroupBox
	Friend WithEvents lblErrDetectorComFault02 As System.Windows.Forms.Label
	Friend WithEvents picErrDetectorComFault02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrAirflowTooSmall02 As System.Windows.Forms.Label
	Friend WithEvents picErrAirflowTooSmall02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrAirflowTooLarge02 As System.Windows.Forms.Label
	Friend WithEvents picErrAirflowTooLarge02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrDetectorDusty02 As System.Windows.Forms.Label
	Friend WithEvents lblErrAirPressure02 As System.Windows.Forms.Label
	Friend WithEvents picErrDetectorDusty02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrProgramFault02 As System.Windows.Forms.Label
	Friend WithEvents picErrAirPressure02 As System.Windows.Forms.PictureBox
	Friend WithEvents picErrProgramFault02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrDetectorFault02 As System.Windows.Forms.Label
	Friend WithEvents picErrDetectorFault02 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrAirflowLimit02 As System.Windows.Forms.Label
	Friend WithEvents picErrAirflowLimit02 As System.Windows.Forms.PictureBox
	Friend WithEvents fraMessagesMainboard As System.Windows.Forms.GroupBox
	Friend WithEvents lblErrMainboardWrongLabel01 As System.Windows.Forms.Label
	Friend WithEvents picErrMainboardWrongLabel01 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrMainboardCommonError As System.Windows.Forms.Label
	Friend WithEvents picErrMainboardCommonError As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrMainboardComFault As System.Windows.Forms.Label
	Friend WithEvents picErrMainboardComFault As System.Windows.Forms.PictureBox
	Friend WithEvents fraMessagesReset As System.Windows.Forms.GroupBox
	Friend WithEvents btnMessagesReset As System.Windows.Forms.Button
	Friend WithEvents fraMessagesLegend As System.Windows.Forms.GroupBox
	Friend WithEvents lblErrSavLegend As System.Windows.Forms.Label
	Friend WithEvents picErrSavLegend As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrActLegend As System.Windows.Forms.Label
	Friend WithEvents picErrActLegend As System.Windows.Forms.PictureBox
	Friend WithEvents fraMessagesDetector01 As System.Windows.Forms.GroupBox
	Friend WithEvents lblErrDetectorComFault01 As System.Windows.Forms.Label
	Friend WithEvents picErrDetectorComFault01 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrAirflowTooSmall01 As System.Windows.Forms.Label
	Friend WithEvents picErrAirflowTooSmall01 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrAirflowTooLarge01 As System.Windows.Forms.Label
	Friend WithEvents picErrAirflowTooLarge01 As System.Windows.Forms.PictureBox
	Friend WithEvents lblErrDetectorDusty01 As System.Windows.Forms.Label

End Class
