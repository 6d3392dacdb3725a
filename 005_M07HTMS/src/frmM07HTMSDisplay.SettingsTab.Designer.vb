Partial Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.lblRoomIdentD.Name = "lblRoomIdentD"
        Me.lblRoomIdentD.Size = New System.Drawing.Size(76, 13)
        Me.lblRoomIdentD.TabIndex = 27
        Me.lblRoomIdentD.Text = "ROOM·IDENT"
        '
        'chkRoomIdent
        '
        Me.chkRoomIdent.AutoSize = True
        Me.chkRoomIdent.Enabled = False
        Me.chkRoomIdent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRoomIdent.Location = New System.Drawing.Point(24, 7)
        Me.chkRoomIdent.Name = "chkRoomIdent"
        Me.chkRoomIdent.Size = New System.Drawing.Size(15, 14)
        Me.chkRoomIdent.TabIndex = 26
        Me.chkRoomIdent.UseVisualStyleBackColor = True
        '
        'chkRoomIdentUser
        '
        Me.chkRoomIdentUser.AutoSize = True
        Me.chkRoomIdentUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRoomIdentUser.Location = New System.Drawing.Point(3, 7)
        Me.chkRoomIdentUser.Name = "chkRoomIdentUser"
        Me.chkRoomIdentUser.Size = New System.Drawing.Size(15, 14)
        Me.chkRoomIdentUser.TabIndex = 28
        Me.chkRoomIdentUser.UseVisualStyleBackColor = True
        '
        'fraFaultLatch
        '
        Me.fraFaultLatch.Controls.Add(Me.lblFaultLatchD)
        Me.fraFaultLatch.Controls.Add(Me.chkFaultLatch)
        Me.fraFaultLatch.Controls.Add(Me.chkFaultLatchUser)
        Me.fraFaultLatch.Location = New System.Drawing.Point(380, 23)
        Me.fraFaultLatch.Name = "fraFaultLatch"
        Me.fraFaultLatch.Size = New System.Drawing.Size(287, 28)
        Me.fraFaultLatch.TabIndex = 39
        '
        'lblFaultLatchD
        '
        Me.lblFaultLatchD.AutoSize = True
        Me.lblFaultLatchD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD.Location = New System.Drawing.Point(45, 8)
        Me.lblFaultLatchD.Name = "lblFaultLatchD"
        Me.lblFaultLatchD.Size = New System.Drawing.Size(141, 13)
        Me.lblFaultLatchD.TabIndex = 24
        Me.lblFaultLatchD.Text = "Störungsanzeige speichernd"
        '
        'chkFaultLatch
        '
        Me.chkFaultLatch.AutoSize = True
        Me.chkFaultLatch.Enabled = False
        Me.chkFaultLatch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch.Location = New System.Drawing.Point(24, 7)
        Me.chkFaultLatch.Name = "chkFaultLatch"
        Me.chkFaultLatch.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch.TabIndex = 23
        Me.chkFaultLatch.UseVisualStyleBackColor = True
        '
        'chkFaultLatchUser
        '
        Me.chkFaultLatchUser.AutoSize = True
        Me.chkFaultLatchUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatchUser.Location = New System.Drawing.Point(3, 7)
        Me.chkFaultLatchUser.Name = "chkFaultLatchUser"
        Me.chkFaultLatchUser.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatchUser.TabIndex = 25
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
        Me.fraFaultDelay.Location = New System.Drawing.Point(5, 116)
        Me.fraFaultDelay.Name = "fraFaultDelay"
        Me.fraFaultDelay.Size = New System.Drawing.Size(372, 28)
        Me.fraFaultDelay.TabIndex = 37
        '
        'lblFaultDelaySeconds
        '
        Me.lblFaultDelaySeconds.BackColor = System.Drawing.Color.White
        Me.lblFaultDelaySeconds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelaySeconds.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelaySeconds.Location = New System.Drawing.Point(275, 4)
        Me.lblFaultDelaySeconds.Name = "lblFaultDelaySeconds"
        Me.lblFaultDelaySeconds.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelaySeconds.TabIndex = 20
        Me.lblFaultDelaySeconds.Text = "0"
        Me.lblFaultDelaySeconds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaultDelayD
        '
        Me.lblFaultDelayD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD.Location = New System.Drawing.Point(0, 7)
        Me.lblFaultDelayD.Name = "lblFaultDelayD"
        Me.lblFaultDelayD.Size = New System.Drawing.Size(154, 13)
        Me.lblFaultDelayD.TabIndex = 16
        Me.lblFaultDelayD.Text = "Störungsverzögerung"
        Me.lblFaultDelayD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFaultDelayMinutes
        '
        Me.lblFaultDelayMinutes.BackColor = System.Drawing.Color.White
        Me.lblFaultDelayMinutes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelayMinutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayMinutes.Location = New System.Drawing.Point(160, 4)
        Me.lblFaultDelayMinutes.Name = "lblFaultDelayMinutes"
        Me.lblFaultDelayMinutes.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelayMinutes.TabIndex = 17
        Me.lblFaultDelayMinutes.Text = "0"
        Me.lblFaultDelayMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaultDelayMinutesU
        '
        Me.lblFaultDelayMinutesU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayMinutesU.Location = New System.Drawing.Point(241, 7)
        Me.lblFaultDelayMinutesU.Name = "lblFaultDelayMinutesU"
        Me.lblFaultDelayMinutesU.Size = New System.Drawing.Size(28, 13)
        Me.lblFaultDelayMinutesU.TabIndex = 18
        Me.lblFaultDelayMinutesU.Text = "min"
        '
        'numFaultDelayMinutesUser
        '
        Me.numFaultDelayMinutesUser.Location = New System.Drawing.Point(8, 3)
        Me.numFaultDelayMinutesUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numFaultDelayMinutesUser.Name = "numFaultDelayMinutesUser"
        Me.numFaultDelayMinutesUser.Size = New System.Drawing.Size(75, 20)
        Me.numFaultDelayMinutesUser.TabIndex = 19
        Me.numFaultDelayMinutesUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFaultDelaySecondsU
        '
        Me.lblFaultDelaySecondsU.AutoSize = True
        Me.lblFaultDelaySecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelaySecondsU.Location = New System.Drawing.Point(356, 7)
        Me.lblFaultDelaySecondsU.Name = "lblFaultDelaySecondsU"
        Me.lblFaultDelaySecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblFaultDelaySecondsU.TabIndex = 21
        Me.lblFaultDelaySecondsU.Text = "s"
        '
        'numFaultDelaySecondsUser
        '
        Me.numFaultDelaySecondsUser.Location = New System.Drawing.Point(89, 3)
        Me.numFaultDelaySecondsUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numFaultDelaySecondsUser.Name = "numFaultDelaySecondsUser"
        Me.numFaultDelaySecondsUser.Size = New System.Drawing.Size(75, 20)
        Me.numFaultDelaySecondsUser.TabIndex = 22
        Me.numFaultDelaySecondsUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraLogicSens
        '
        Me.fraLogicSens.Controls.Add(Me.lblLogicSensD)
        Me.fraLogicSens.Controls.Add(Me.chkLogicSens)
        Me.fraLogicSens.Controls.Add(Me.chkLogicSensUser)
        Me.fraLogicSens.Location = New System.Drawing.Point(380, 116)
        Me.fraLogicSens.Name = "fraLogicSens"
        Me.fraLogicSens.Size = New System.Drawing.Size(287, 28)
        Me.fraLogicSens.TabIndex = 38
        '
        'lblLogicSensD
        '
        Me.lblLogicSensD.AutoSize = True
        Me.lblLogicSensD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD.Location = New System.Drawing.Point(45, 8)
        Me.lblLogicSensD.Name = "lblLogicSensD"
        Me.lblLogicSensD.Size = New System.Drawing.Size(71, 13)
        Me.lblLogicSensD.TabIndex = 27
        Me.lblLogicSensD.Text = "LOGIC·SENS"
        '
        'chkLogicSens
        '
        Me.chkLogicSens.AutoSize = True
        Me.chkLogicSens.Enabled = False
        Me.chkLogicSens.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens.Location = New System.Drawing.Point(24, 7)
        Me.chkLogicSens.Name = "chkLogicSens"
        Me.chkLogicSens.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens.TabIndex = 26
        Me.chkLogicSens.UseVisualStyleBackColor = True
        '
        'chkLogicSensUser
        '
        Me.chkLogicSensUser.AutoSize = True
        Me.chkLogicSensUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSensUser.Location = New System.Drawing.Point(3, 7)
        Me.chkLogicSensUser.Name = "chkLogicSensUser"
        Me.chkLogicSensUser.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSensUser.TabIndex = 28
        Me.chkLogicSensUser.UseVisualStyleBackColor = True
        '
        'fraDynamicAirflow
        '
        Me.fraDynamicAirflow.Controls.Add(Me.lblDynamicAirflowD)
        Me.fraDynamicAirflow.Controls.Add(Me.chkDynamicAirflow)
        Me.fraDynamicAirflow.Controls.Add(Me.chkDynamicAirflowUser)
        Me.fraDynamicAirflow.Location = New System.Drawing.Point(380, 54)
        Me.fraDynamicAirflow.Name = "fraDynamicAirflow"
        Me.fraDynamicAirflow.Size = New System.Drawing.Size(287, 28)
        Me.fraDynamicAirflow.TabIndex = 37
        '
        'lblDynamicAirflowD
        '
        Me.lblDynamicAirflowD.AutoSize = True
        Me.lblDynamicAirflowD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDynamicAirflowD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDynamicAirflowD.Location = New System.Drawing.Point(45, 8)
        Me.lblDynamicAirflowD.Name = "lblDynamicAirflowD"
        Me.lblDynamicAirflowD.Size = New System.Drawing.Size(114, 13)
        Me.lblDynamicAirflowD.TabIndex = 30
        Me.lblDynamicAirflowD.Text = "Dynamischer Luftstrom"
        '
        'chkDynamicAirflow
        '
        Me.chkDynamicAirflow.AutoSize = True
        Me.chkDynamicAirflow.Enabled = False
        Me.chkDynamicAirflow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDynamicAirflow.Location = New System.Drawing.Point(24, 7)
        Me.chkDynamicAirflow.Name = "chkDynamicAirflow"
        Me.chkDynamicAirflow.Size = New System.Drawing.Size(15, 14)
        Me.chkDynamicAirflow.TabIndex = 29
        Me.chkDynamicAirflow.UseVisualStyleBackColor = True
        '
        'chkDynamicAirflowUser
        '
        Me.chkDynamicAirflowUser.AutoSize = True
        Me.chkDynamicAirflowUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDynamicAirflowUser.Location = New System.Drawing.Point(3, 7)
        Me.chkDynamicAirflowUser.Name = "chkDynamicAirflowUser"
        Me.chkDynamicAirflowUser.Size = New System.Drawing.Size(15, 14)
        Me.chkDynamicAirflowUser.TabIndex = 31
        Me.chkDynamicAirflowUser.UseVisualStyleBackColor = True
        '
        'btnSettingsStandard
        '
        Me.btnSettingsStandard.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsStandard.Location = New System.Drawing.Point(439, 218)
        Me.btnSettingsStandard.Name = "btnSettingsStandard"
        Me.btnSettingsStandard.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsStandard.TabIndex = 35
        Me.btnSettingsStandard.Text = "Standard"
        Me.btnSettingsStandard.UseVisualStyleBackColor = True
        '
        'btnSettingsCancel
        '
        Me.btnSettingsCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsCancel.Location = New System.Drawing.Point(545, 187)
        Me.btnSettingsCancel.Name = "btnSettingsCancel"
        Me.btnSettingsCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsCancel.TabIndex = 34
        Me.btnSettingsCancel.Text = "Abbrechen"
        Me.btnSettingsCancel.UseVisualStyleBackColor = True
        '
        'btnSettingsSave
        '
        Me.btnSettingsSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsSave.Location = New System.Drawing.Point(333, 218)
        Me.btnSettingsSave.Name = "btnSettingsSave"
        Me.btnSettingsSave.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsSave.TabIndex = 33
        Me.btnSettingsSave.Text = "Übernehmen"
        Me.btnSettingsSave.UseVisualStyleBackColor = True
        '
        'btnSettingsUser
        '
        Me.btnSettingsUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsUser.Location = New System.Drawing.Point(545, 218)
        Me.btnSettingsUser.Name = "btnSettingsUser"
        Me.btnSettingsUser.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsUser.TabIndex = 32
        Me.btnSettingsUser.Text = "Einstellen"
        Me.btnSettingsUser.UseVisualStyleBackColor = True
        '
        'numAlarmDelayUser
        '
        Me.numAlarmDelayUser.Location = New System.Drawing.Point(280, 58)
        Me.numAlarmDelayUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numAlarmDelayUser.Name = "numAlarmDelayUser"
        Me.numAlarmDelayUser.Size = New System.Drawing.Size(75, 20)
        Me.numAlarmDelayUser.TabIndex = 7
        Me.numAlarmDelayUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAlarmDelayU
        '
        Me.lblAlarmDelayU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayU.Location = New System.Drawing.Point(246, 62)
        Me.lblAlarmDelayU.Name = "lblAlarmDelayU"
        Me.lblAlarmDelayU.Size = New System.Drawing.Size(28, 13)
        Me.lblAlarmDelayU.TabIndex = 6
        Me.lblAlarmDelayU.Text = "s"
        '
        'lblAlarmDelay
        '
        Me.lblAlarmDelay.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay.Location = New System.Drawing.Point(165, 59)
        Me.lblAlarmDelay.Name = "lblAlarmDelay"
        Me.lblAlarmDelay.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay.TabIndex = 5
        Me.lblAlarmDelay.Text = "0"
        Me.lblAlarmDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmDelayD
        '
        Me.lblAlarmDelayD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD.Location = New System.Drawing.Point(13, 62)
        Me.lblAlarmDelayD.Name = "lblAlarmDelayD"
        Me.lblAlarmDelayD.Size = New System.Drawing.Size(146, 13)
        Me.lblAlarmDelayD.TabIndex = 4
        Me.lblAlarmDelayD.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSensitivityU
        '
        Me.lblSensitivityU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityU.Location = New System.Drawing.Point(246, 30)
        Me.lblSensitivityU.Name = "lblSensitivityU"
        Me.lblSensitivityU.Size = New System.Drawing.Size(28, 13)
        Me.lblSensitivityU.TabIndex = 2
        Me.lblSensitivityU.Text = "%/m"
        '
        'lblSensitivity
        '
        Me.lblSensitivity.BackColor = System.Drawing.Color.White
        Me.lblSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity.Location = New System.Drawing.Point(165, 28)
        Me.lblSensitivity.Name = "lblSensitivity"
        Me.lblSensitivity.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity.TabIndex = 1
        Me.lblSensitivity.Text = "0,000"
        Me.lblSensitivity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSensitivityD
        '
        Me.lblSensitivityD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD.Location = New System.Drawing.Point(13, 30)
        Me.lblSensitivityD.Name = "lblSensitivityD"
        Me.lblSensitivityD.Size = New System.Drawing.Size(146, 13)
        Me.lblSensitivityD.TabIndex = 0
        Me.lblSensitivityD.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fraAirflowThreshold
        '
        Me.fraAirflowThreshold.Controls.Add(Me.numAirflowThresholdUser)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThresholdD)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThreshold)
        Me.fraAirflowThreshold.Controls.Add(Me.lblAirflowThresholdU)
        Me.fraAirflowThreshold.Location = New System.Drawing.Point(5, 85)
        Me.fraAirflowThreshold.Name = "fraAirflowThreshold"
        Me.fraAirflowThreshold.Size = New System.Drawing.Size(372, 28)
        Me.fraAirflowThreshold.TabIndex = 37
        '
        'numAirflowThresholdUser
        '
        Me.numAirflowThresholdUser.Location = New System.Drawing.Point(275, 4)
        Me.numAirflowThresholdUser.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numAirflowThresholdUser.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAirflowThresholdUser.Name = "numAirflowThresholdUser"
        Me.numAirflowThresholdUser.Size = New System.Drawing.Size(75, 20)
        Me.numAirflowThresholdUser.TabIndex = 15
        Me.numAirflowThresholdUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAirflowThresholdUser.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblAirflowThresholdD
        '
        Me.lblAirflowThresholdD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD.Location = New System.Drawing.Point(21, 8)
        Me.lblAirflowThresholdD.Name = "lblAirflowThresholdD"
        Me.lblAirflowThresholdD.Size = New System.Drawing.Size(133, 13)
        Me.lblAirflowThresholdD.TabIndex = 12
        Me.lblAirflowThresholdD.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAirflowThreshold
        '
        Me.lblAirflowThreshold.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold.Location = New System.Drawing.Point(160, 5)
        Me.lblAirflowThreshold.Name = "lblAirflowThreshold"
        Me.lblAirflowThreshold.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold.TabIndex = 13
        Me.lblAirflowThreshold.Text = "0"
        Me.lblAirflowThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirflowThresholdU
        '
        Me.lblAirflowThresholdU.AutoSize = True
        Me.lblAirflowThresholdU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdU.Location = New System.Drawing.Point(241, 8)
        Me.lblAirflowThresholdU.Name = "lblAirflowThresholdU"
        Me.lblAirflowThresholdU.Size = New System.Drawing.Size(15, 13)
        Me.lblAirflowThresholdU.TabIndex = 14
        Me.lblAirflowThresholdU.Text = "%"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.picInfoLearn)
        Me.TabPage4.Controls.Add(Me.btnSettingsRoomIdentSave)
        Me.TabPage4.Controls.Add(Me.btnRoomIdentCancel)
        Me.TabPage4.Controls.Add(Me.btnRoomIdentTest)
        Me.TabPage4.Controls.Add(Me.btnRoomIdentLearn)
        Me.TabPage4.Controls.Add(Me.fraMessagesLegendRoomIdent04)
        Me.TabPage4.Controls.Add(Me.fraRoomIdent04)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(685, 436)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Tag = "1"
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'picInfoLearn
        '
        Me.picInfoLearn.Image = My.Resources.Resources.Info
        Me.picInfoLearn.Location = New System.Drawing.Point(188, 349)
        Me.picInfoLearn.Name = "picInfoLearn"
        Me.picInfoLearn.Size = New System.Drawing.Size(16, 16)
        Me.picInfoLearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picInfoLearn.TabIndex = 45
        Me.picInfoLearn.TabStop = False
        '
        'btnSettingsRoomIdentSave
        '
        Me.btnSettingsRoomIdentSave.Location = New System.Drawing.Point(16, 345)
        Me.btnSettingsRoomIdentSave.Name = "btnSettingsRoomIdentSave"
        Me.btnSettingsRoomIdentSave.Size = New System.Drawing.Size(100, 23)
        Me.btnSettingsRoomIdentSave.TabIndex = 44
        Me.btnSettingsRoomIdentSave.Text = "Übernehmen"
        Me.btnSettingsRoomIdentSave.UseVisualStyleBackColor = True
        '
        'btnRoomIdentCancel
        '
        Me.btnRoomIdentCancel.Location = New System.Drawing.Point(293, 345)
        Me.btnRoomIdentCancel.Name = "btnRoomIdentCancel"
        Me.btnRoomIdentCancel.Size = New System.Drawing.Size(100, 23)
        Me.btnRoomIdentCancel.TabIndex = 43
        Me.btnRoomIdentCancel.Text = "Abbrechen"
        Me.btnRoomIdentCancel.UseVisualStyleBackColor = True
        '
        'btnRoomIdentTest
        '
        Me.btnRoomIdentTest.Location = New System.Drawing.Point(376, 345)
        Me.btnRoomIdentTest.Name = "btnRoomIdentTest"
        Me.btnRoomIdentTest.Size = New System.Drawing.Size(100, 23)
        Me.btnRoomIdentTest.TabIndex = 42
        Me.btnRoomIdentTest.Text = "Testen"
        Me.btnRoomIdentTest.UseVisualStyleBackColor = True
        '
        'btnRoomIdentLearn
        '
        Me.btnRoomIdentLearn.Location = New System.Drawing.Point(210, 345)
        Me.btnRoomIdentLearn.Name = "btnRoomIdentLearn"
        Me.btnRoomIdentLearn.Size = New System.Drawing.Size(100, 23)
        Me.btnRoomIdentLearn.TabIndex = 41
        Me.btnRoomIdentLearn.Text = "Lernen"
        Me.btnRoomIdentLearn.UseVisualStyleBackColor = True
        '
        'fraMessagesLegendRoomIdent04
        '
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.lblLegFireAreaDetected)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.lblLegEstablishedTransportInvalid)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.picLegFireAreaDetected)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.picLegEstablishedTransportInvalid)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.lblLegFireAreaNotDetected)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.lblLegEstablishedTransportTime)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.picLegFireAreaNotDetected)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.picLegEstablishedTransportTime)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.lblLegNotEstablishedTransportTime)
        Me.fraMessagesLegendRoomIdent04.Controls.Add(Me.picLegNotEstablishedTransportTime)
        Me.fraMessagesLegendRoomIdent04.Location = New System.Drawing.Point(6, 371)
        Me.fraMessagesLegendRoomIdent04.Name = "fraMessagesLegendRoomIdent04"
        Me.fraMessagesLegendRoomIdent04.Size = New System.Drawing.Size(673, 59)
        Me.fraMessagesLegendRoomIdent04.TabIndex = 40
        Me.fraMessagesLegendRoomIdent04.TabStop = False
        Me.fraMessagesLegendRoomIdent04.Text = "Legende"
        '
        'lblLegFireAreaDetected
        '
        Me.lblLegFireAreaDetected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegFireAreaDetected.Location = New System.Drawing.Point(495, 29)
        Me.lblLegFireAreaDetected.Name = "lblLegFireAreaDetected"
        Me.lblLegFireAreaDetected.Size = New System.Drawing.Size(172, 13)
        Me.lblLegFireAreaDetected.TabIndex = 126
        Me.lblLegFireAreaDetected.Text = "Brandort ermittelt"
        Me.lblLegFireAreaDetected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLegEstablishedTransportInvalid
        '
        Me.lblLegEstablishedTransportInvalid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegEstablishedTransportInvalid.Location = New System.Drawing.Point(499, 28)
        Me.lblLegEstablishedTransportInvalid.Name = "lblLegEstablishedTransportInvalid"
        Me.lblLegEstablishedTransportInvalid.Size = New System.Drawing.Size(174, 13)
        Me.lblLegEstablishedTransportInvalid.TabIndex = 31
        Me.lblLegEstablishedTransportInvalid.Text = "Transportzeit ungültig"
        Me.lblLegEstablishedTransportInvalid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLegFireAreaDetected
        '
        Me.picLegFireAreaDetected.BackColor = System.Drawing.Color.Red
        Me.picLegFireAreaDetected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegFireAreaDetected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLegFireAreaDetected.Location = New System.Drawing.Point(463, 29)
        Me.picLegFireAreaDetected.Name = "picLegFireAreaDetected"
        Me.picLegFireAreaDetected.Size = New System.Drawing.Size(26, 10)
        Me.picLegFireAreaDetected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLegFireAreaDetected.TabIndex = 125
        Me.picLegFireAreaDetected.TabStop = False
        '
        'picLegEstablishedTransportInvalid
        '
        Me.picLegEstablishedTransportInvalid.BackColor = System.Drawing.Color.Yellow
        Me.picLegEstablishedTransportInvalid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegEstablishedTransportInvalid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLegEstablishedTransportInvalid.Location = New System.Drawing.Point(467, 29)
        Me.picLegEstablishedTransportInvalid.Name = "picLegEstablishedTransportInvalid"
        Me.picLegEstablishedTransportInvalid.Size = New System.Drawing.Size(26, 10)
        Me.picLegEstablishedTransportInvalid.TabIndex = 30
        Me.picLegEstablishedTransportInvalid.TabStop = False
        '
        'lblLegFireAreaNotDetected
        '
        Me.lblLegFireAreaNotDetected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegFireAreaNotDetected.Location = New System.Drawing.Point(106, 27)
        Me.lblLegFireAreaNotDetected.Name = "lblLegFireAreaNotDetected"
        Me.lblLegFireAreaNotDetected.Size = New System.Drawing.Size(169, 13)
        Me.lblLegFireAreaNotDetected.TabIndex = 124
        Me.lblLegFireAreaNotDetected.Text = "Brandort nicht ermittelt"
        Me.lblLegFireAreaNotDetected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLegEstablishedTransportTime
        '
        Me.lblLegEstablishedTransportTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegEstablishedTransportTime.Location = New System.Drawing.Point(281, 28)
        Me.lblLegEstablishedTransportTime.Name = "lblLegEstablishedTransportTime"
        Me.lblLegEstablishedTransportTime.Size = New System.Drawing.Size(183, 13)
        Me.lblLegEstablishedTransportTime.TabIndex = 29
        Me.lblLegEstablishedTransportTime.Text = "Transportzeit ermittelt"
        Me.lblLegEstablishedTransportTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLegFireAreaNotDetected
        '
        Me.picLegFireAreaNotDetected.BackColor = System.Drawing.Color.White
        Me.picLegFireAreaNotDetected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegFireAreaNotDetected.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLegFireAreaNotDetected.Location = New System.Drawing.Point(74, 29)
        Me.picLegFireAreaNotDetected.Name = "picLegFireAreaNotDetected"
        Me.picLegFireAreaNotDetected.Size = New System.Drawing.Size(26, 10)
        Me.picLegFireAreaNotDetected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLegFireAreaNotDetected.TabIndex = 123
        Me.picLegFireAreaNotDetected.TabStop = False
        '
        'picLegEstablishedTransportTime
        '
        Me.picLegEstablishedTransportTime.BackColor = System.Drawing.Color.Lime
        Me.picLegEstablishedTransportTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegEstablishedTransportTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLegEstablishedTransportTime.Location = New System.Drawing.Point(249, 29)
        Me.picLegEstablishedTransportTime.Name = "picLegEstablishedTransportTime"
        Me.picLegEstablishedTransportTime.Size = New System.Drawing.Size(26, 10)
        Me.picLegEstablishedTransportTime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLegEstablishedTransportTime.TabIndex = 28
        Me.picLegEstablishedTransportTime.TabStop = False
        '
        'lblLegNotEstablishedTransportTime
        '
        Me.lblLegNotEstablishedTransportTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLegNotEstablishedTransportTime.Location = New System.Drawing.Point(63, 28)
        Me.lblLegNotEstablishedTransportTime.Name = "lblLegNotEstablishedTransportTime"
        Me.lblLegNotEstablishedTransportTime.Size = New System.Drawing.Size(193, 13)
        Me.lblLegNotEstablishedTransportTime.TabIndex = 27
        Me.lblLegNotEstablishedTransportTime.Text = "Transportzeit nicht ermittelt"
        Me.lblLegNotEstablishedTransportTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLegNotEstablishedTransportTime
        '
        Me.picLegNotEstablishedTransportTime.BackColor = System.Drawing.Color.White
        Me.picLegNotEstablishedTransportTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegNotEstablishedTransportTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLegNotEstablishedTransportTime.Location = New System.Drawing.Point(31, 29)
        Me.picLegNotEstablishedTransportTime.Name = "picLegNotEstablishedTransportTime"
        Me.picLegNotEstablishedTransportTime.Size = New System.Drawing.Size(26, 10)
        Me.picLegNotEstablishedTransportTime.TabIndex = 26
        Me.picLegNotEstablishedTransportTime.TabStop = False
        '
        'fraRoomIdent04
        '
        Me.fraRoomIdent04.Controls.Add(Me.fraRoomIdentTest04)
        Me.fraRoomIdent04.Controls.Add(Me.picTitanusDevice)
        Me.fraRoomIdent04.Controls.Add(Me.picLineTransportTimeA)
        Me.fraRoomIdent04.Controls.Add(Me.picLineTransportTimeB)
        Me.fraRoomIdent04.Controls.Add(Me.picLineTransportTimeC)
        Me.fraRoomIdent04.Controls.Add(Me.picLineTransportTimeD)
        Me.fraRoomIdent04.Controls.Add(Me.picLineTransportTimeE)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeA)
        Me.fraRoomIdent04.Controls.Add(Me.lblIntakeFanU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeB)
        Me.fraRoomIdent04.Controls.Add(Me.lblIntakeFan)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutFanU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeC)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutTime)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutTimeU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeD)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeE)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutFan)
        Me.fraRoomIdent04.Controls.Add(Me.picRoomIdentGraph)
        Me.fraRoomIdent04.Controls.Add(Me.lblAirSamplingPointE)
        Me.fraRoomIdent04.Controls.Add(Me.lblAirSamplingPointD)
        Me.fraRoomIdent04.Controls.Add(Me.lblAirSamplingPointC)
        Me.fraRoomIdent04.Controls.Add(Me.lblAirSamplingPointB)
        Me.fraRoomIdent04.Controls.Add(Me.lblAirSamplingPointA)
        Me.fraRoomIdent04.Controls.Add(Me.lblIntakeFanD)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutFanD)
        Me.fraRoomIdent04.Controls.Add(Me.lblBlowOutTimeD)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeESecondsU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeDSecondsU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeCSecondsU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeBSecondsU)
        Me.fraRoomIdent04.Controls.Add(Me.lblTransportTimeASecondsU)
        Me.fraRoomIdent04.Controls.Add(Me.fraGraph03)
        Me.fraRoomIdent04.Location = New System.Drawing.Point(6, 6)
        Me.fraRoomIdent04.Name = "fraRoomIdent04"
        Me.fraRoomIdent04.Size = New System.Drawing.Size(673, 331)
        Me.fraRoomIdent04.TabIndex = 3
        Me.fraRoomIdent04.TabStop = False
        '
        'fraRoomIdentTest04
        '
        Me.fraRoomIdentTest04.Controls.Add(Me.fraRoomIdentExtIndicatorTest04)
        Me.fraRoomIdentTest04.Controls.Add(Me.picIntakeFanInfo)
        Me.fraRoomIdentTest04.Controls.Add(Me.picBlowOutFanInfo)
        Me.fraRoomIdentTest04.Controls.Add(Me.picBlowOutTimeInfo)
        Me.fraRoomIdentTest04.Controls.Add(Me.picTitanusDeviceLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblIntakeFanDLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picFireAreaA)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblIntakeFanULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picFireAreaB)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblBlowOutFanDLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picFireAreaC)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblBlowOutTimeDLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblBlowOutFanULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picFireAreaD)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblBlowOutTimeULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTransportTimeESecondsULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picFireAreaE)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTransportTimeDSecondsULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTransportTimeCSecondsULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTransportTimeBSecondsULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTransportTimeASecondsULearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picLineTransportTimeALearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picLineTransportTimeBLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picLineTransportTimeCLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picLineTransportTimeDLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picLineTransportTimeELearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.picRoomIdentGraph_B)
        Me.fraRoomIdentTest04.Controls.Add(Me.picRoomIdentGraph_C)
        Me.fraRoomIdentTest04.Controls.Add(Me.picRoomIdentGraph_D)
        Me.fraRoomIdentTest04.Controls.Add(Me.picRoomIdentGraph_E)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingPointELearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingPointDLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingPointCLearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingPointBLEarn)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingPointALearn)
        Me.fraRoomIdentTest04.Controls.Add(Me.optAirSamplingPointA)
        Me.fraRoomIdentTest04.Controls.Add(Me.optAirSamplingPointE)
        Me.fraRoomIdentTest04.Controls.Add(Me.optAirSamplingPointD)
        Me.fraRoomIdentTest04.Controls.Add(Me.optAirSamplingPointC)
        Me.fraRoomIdentTest04.Controls.Add(Me.optAirSamplingPointB)
        Me.fraRoomIdentTest04.Controls.Add(Me.numTransportTimeA)
        Me.fraRoomIdentTest04.Controls.Add(Me.numTransportTimeE)
        Me.fraRoomIdentTest04.Controls.Add(Me.numTransportTimeD)
        Me.fraRoomIdentTest04.Controls.Add(Me.numTransportTimeC)
        Me.fraRoomIdentTest04.Controls.Add(Me.numTransportTimeB)
        Me.fraRoomIdentTest04.Controls.Add(Me.btnLocSingleHoleLearningStart)
        Me.fraRoomIdentTest04.Controls.Add(Me.numPreSelectionTimeMin)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblPreSelectionTime)
        Me.fraRoomIdentTest04.Controls.Add(Me.picTrainingModeActive)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblPreSelectionTimeSec)
        Me.fraRoomIdentTest04.Controls.Add(Me.picMeasuringActive)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblPreSelectionTimeMin)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblTrainingModeActive)
        Me.fraRoomIdentTest04.Controls.Add(Me.numPreSelectionTimeSec)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblMeasuringActive)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblEstablishTransportTime)
        Me.fraRoomIdentTest04.Controls.Add(Me.numIntakeFan)
        Me.fraRoomIdentTest04.Controls.Add(Me.numBlowOutFan)
        Me.fraRoomIdentTest04.Controls.Add(Me.lblAirSamplingAmountOf)
        Me.fraRoomIdentTest04.Controls.Add(Me.numBlowOutTime)
        Me.fraRoomIdentTest04.Controls.Add(Me.numAirSamplingAmountOf)
        Me.fraRoomIdentTest04.Controls.Add(Me.btnLocSingleHoleLearningAbort)
        Me.fraRoomIdentTest04.Location = New System.Drawing.Point(128, 9)
        Me.fraRoomIdentTest04.Name = "fraRoomIdentTest04"
        Me.fraRoomIdentTest04.Size = New System.Drawing.Size(537, 317)
        Me.fraRoomIdentTest04.TabIndex = 86
        '
        'fraRoomIdentExtIndicatorTest04
        '
        Me.fraRoomIdentExtIndicatorTest04.Controls.Add(Me.lblIndicatorActually)
        Me.fraRoomIdentExtIndicatorTest04.Controls.Add(Me.lblIndicatorActuallyD)
        Me.fraRoomIdentExtIndicatorTest04.Controls.Add(Me.lblIndicatorSelection)
        Me.fraRoomIdentExtIndicatorTest04.Controls.Add(Me.cboIndicator)
        Me.fraRoomIdentExtIndicatorTest04.Location = New System.Drawing.Point(189, 0)
        Me.fraRoomIdentExtIndicatorTest04.Name = "fraRoomIdentExtIndicatorTest04"
        Me.fraRoomIdentExtIndicatorTest04.Size = New System.Drawing.Size(345, 152)
        Me.fraRoomIdentExtIndicatorTest04.TabIndex = 82
        Me.fraRoomIdentExtIndicatorTest04.TabStop = False
        Me.fraRoomIdentExtIndicatorTest04.Text = "Externe Indikatoren testen"
        '
        'lblIndicatorActually
        '
        Me.lblIndicatorActually.Location = New System.Drawing.Point(150, 86)
        Me.lblIndicatorActually.Name = "lblIndicatorActually"
        Me.lblIndicatorActually.Size = New System.Drawing.Size(116, 13)
        Me.lblIndicatorActually.TabIndex = 33
        Me.lblIndicatorActually.Text = "Aus"
        Me.lblIndicatorActually.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIndicatorActuallyD
        '
        Me.lblIndicatorActuallyD.Location = New System.Drawing.Point(4, 86)
        Me.lblIndicatorActuallyD.Name = "lblIndicatorActuallyD"
        Me.lblIndicatorActuallyD.Size = New System.Drawing.Size(143, 13)
        Me.lblIndicatorActuallyD.TabIndex = 32
        Me.lblIndicatorActuallyD.Text = "Aktuell gesetzt:"
        Me.lblIndicatorActuallyD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIndicatorSelection
        '
        Me.lblIndicatorSelection.Location = New System.Drawing.Point(4, 49)
        Me.lblIndicatorSelection.Name = "lblIndicatorSelection"
        Me.lblIndicatorSelection.Size = New System.Drawing.Size(143, 13)
        Me.lblIndicatorSelection.TabIndex = 31
        Me.lblIndicatorSelection.Text = "Indikatorauswahl:"
        Me.lblIndicatorSelection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboIndicator
        '
        Me.cboIndicator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIndicator.FormattingEnabled = True
        Me.cboIndicator.Location = New System.Drawing.Point(153, 46)
        Me.cboIndicator.Name = "cboIndicator"
        Me.cboIndicator.Size = New System.Drawing.Size(75, 21)
        Me.cboIndicator.TabIndex = 4
        '
        'picIntakeFanInfo
        '
        Me.picIntakeFanInfo.Image = My.Resources.Resources.Info
        Me.picIntakeFanInfo.Location = New System.Drawing.Point(415, 127)
        Me.picIntakeFanInfo.Name = "picIntakeFanInfo"
        Me.picIntakeFanInfo.Size = New System.Drawing.Size(16, 16)
        Me.picIntakeFanInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIntakeFanInfo.TabIndex = 159
        Me.picIntakeFanInfo.TabStop = False
        '
        'picBlowOutFanInfo
        '
        Me.picBlowOutFanInfo.Image = My.Resources.Resources.Info
        Me.picBlowOutFanInfo.Location = New System.Drawing.Point(415, 98)
        Me.picBlowOutFanInfo.Name = "picBlowOutFanInfo"
        Me.picBlowOutFanInfo.Size = New System.Drawing.Size(16, 16)
        Me.picBlowOutFanInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBlowOutFanInfo.TabIndex = 158
        Me.picBlowOutFanInfo.TabStop = False
        '
        'picBlowOutTimeInfo
        '
        Me.picBlowOutTimeInfo.Image = My.Resources.Resources.Info
        Me.picBlowOutTimeInfo.Location = New System.Drawing.Point(415, 70)
        Me.picBlowOutTimeInfo.Name = "picBlowOutTimeInfo"
        Me.picBlowOutTimeInfo.Size = New System.Drawing.Size(16, 16)
        Me.picBlowOutTimeInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBlowOutTimeInfo.TabIndex = 157
        Me.picBlowOutTimeInfo.TabStop = False
        '
        'picTitanusDeviceLearn
        '
        Me.picTitanusDeviceLearn.Image = My.Resources.Resources.TITANUS_Geraet_32
        Me.picTitanusDeviceLearn.Location = New System.Drawing.Point(35, 273)
        Me.picTitanusDeviceLearn.Name = "picTitanusDeviceLearn"
        Me.picTitanusDeviceLearn.Size = New System.Drawing.Size(32, 32)
        Me.picTitanusDeviceLearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitanusDeviceLearn.TabIndex = 155
        Me.picTitanusDeviceLearn.TabStop = False
        '
        'lblIntakeFanDLearn
        '
        Me.lblIntakeFanDLearn.Location = New System.Drawing.Point(196, 128)
        Me.lblIntakeFanDLearn.Name = "lblIntakeFanDLearn"
        Me.lblIntakeFanDLearn.Size = New System.Drawing.Size(137, 13)
        Me.lblIntakeFanDLearn.TabIndex = 140
        Me.lblIntakeFanDLearn.Text = "Ansauglüfter"
        Me.lblIntakeFanDLearn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picFireAreaA
        '
        Me.picFireAreaA.BackColor = System.Drawing.Color.White
        Me.picFireAreaA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFireAreaA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFireAreaA.Location = New System.Drawing.Point(152, 247)
        Me.picFireAreaA.Name = "picFireAreaA"
        Me.picFireAreaA.Size = New System.Drawing.Size(26, 10)
        Me.picFireAreaA.TabIndex = 122
        Me.picFireAreaA.TabStop = False
        '
        'lblIntakeFanULearn
        '
        Me.lblIntakeFanULearn.AutoSize = True
        Me.lblIntakeFanULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIntakeFanULearn.Location = New System.Drawing.Point(397, 128)
        Me.lblIntakeFanULearn.Name = "lblIntakeFanULearn"
        Me.lblIntakeFanULearn.Size = New System.Drawing.Size(14, 13)
        Me.lblIntakeFanULearn.TabIndex = 154
        Me.lblIntakeFanULearn.Text = "V"
        '
        'picFireAreaB
        '
        Me.picFireAreaB.BackColor = System.Drawing.Color.White
        Me.picFireAreaB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFireAreaB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFireAreaB.Location = New System.Drawing.Point(152, 189)
        Me.picFireAreaB.Name = "picFireAreaB"
        Me.picFireAreaB.Size = New System.Drawing.Size(26, 10)
        Me.picFireAreaB.TabIndex = 121
        Me.picFireAreaB.TabStop = False
        '
        'lblBlowOutFanDLearn
        '
        Me.lblBlowOutFanDLearn.Location = New System.Drawing.Point(193, 99)
        Me.lblBlowOutFanDLearn.Name = "lblBlowOutFanDLearn"
        Me.lblBlowOutFanDLearn.Size = New System.Drawing.Size(140, 13)
        Me.lblBlowOutFanDLearn.TabIndex = 139
        Me.lblBlowOutFanDLearn.Text = "Freiblaslüfter"
        Me.lblBlowOutFanDLearn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picFireAreaC
        '
        Me.picFireAreaC.BackColor = System.Drawing.Color.White
        Me.picFireAreaC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFireAreaC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFireAreaC.Location = New System.Drawing.Point(152, 131)
        Me.picFireAreaC.Name = "picFireAreaC"
        Me.picFireAreaC.Size = New System.Drawing.Size(26, 10)
        Me.picFireAreaC.TabIndex = 120
        Me.picFireAreaC.TabStop = False
        '
        'lblBlowOutTimeDLearn
        '
        Me.lblBlowOutTimeDLearn.Location = New System.Drawing.Point(193, 71)
        Me.lblBlowOutTimeDLearn.Name = "lblBlowOutTimeDLearn"
        Me.lblBlowOutTimeDLearn.Size = New System.Drawing.Size(140, 13)
        Me.lblBlowOutTimeDLearn.TabIndex = 138
        Me.lblBlowOutTimeDLearn.Text = "Freiblaszeit"
        Me.lblBlowOutTimeDLearn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBlowOutFanULearn
        '
        Me.lblBlowOutFanULearn.AutoSize = True
        Me.lblBlowOutFanULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutFanULearn.Location = New System.Drawing.Point(397, 99)
        Me.lblBlowOutFanULearn.Name = "lblBlowOutFanULearn"
        Me.lblBlowOutFanULearn.Size = New System.Drawing.Size(14, 13)
        Me.lblBlowOutFanULearn.TabIndex = 153
        Me.lblBlowOutFanULearn.Text = "V"
        '
        'picFireAreaD
        '
        Me.picFireAreaD.BackColor = System.Drawing.Color.White
        Me.picFireAreaD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFireAreaD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFireAreaD.Location = New System.Drawing.Point(152, 73)
        Me.picFireAreaD.Name = "picFireAreaD"
        Me.picFireAreaD.Size = New System.Drawing.Size(26, 10)
        Me.picFireAreaD.TabIndex = 119
        Me.picFireAreaD.TabStop = False
        '
        'lblBlowOutTimeULearn
        '
        Me.lblBlowOutTimeULearn.AutoSize = True
        Me.lblBlowOutTimeULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutTimeULearn.Location = New System.Drawing.Point(397, 71)
        Me.lblBlowOutTimeULearn.Name = "lblBlowOutTimeULearn"
        Me.lblBlowOutTimeULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblBlowOutTimeULearn.TabIndex = 152
        Me.lblBlowOutTimeULearn.Text = "s"
        '
        'lblTransportTimeESecondsULearn
        '
        Me.lblTransportTimeESecondsULearn.AutoSize = True
        Me.lblTransportTimeESecondsULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeESecondsULearn.Location = New System.Drawing.Point(134, 12)
        Me.lblTransportTimeESecondsULearn.Name = "lblTransportTimeESecondsULearn"
        Me.lblTransportTimeESecondsULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeESecondsULearn.TabIndex = 151
        Me.lblTransportTimeESecondsULearn.Text = "s"
        '
        'picFireAreaE
        '
        Me.picFireAreaE.BackColor = System.Drawing.Color.White
        Me.picFireAreaE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFireAreaE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFireAreaE.Location = New System.Drawing.Point(152, 17)
        Me.picFireAreaE.Name = "picFireAreaE"
        Me.picFireAreaE.Size = New System.Drawing.Size(26, 10)
        Me.picFireAreaE.TabIndex = 118
        Me.picFireAreaE.TabStop = False
        '
        'lblTransportTimeDSecondsULearn
        '
        Me.lblTransportTimeDSecondsULearn.AutoSize = True
        Me.lblTransportTimeDSecondsULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeDSecondsULearn.Location = New System.Drawing.Point(134, 70)
        Me.lblTransportTimeDSecondsULearn.Name = "lblTransportTimeDSecondsULearn"
        Me.lblTransportTimeDSecondsULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeDSecondsULearn.TabIndex = 150
        Me.lblTransportTimeDSecondsULearn.Text = "s"
        '
        'lblTransportTimeCSecondsULearn
        '
        Me.lblTransportTimeCSecondsULearn.AutoSize = True
        Me.lblTransportTimeCSecondsULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeCSecondsULearn.Location = New System.Drawing.Point(134, 128)
        Me.lblTransportTimeCSecondsULearn.Name = "lblTransportTimeCSecondsULearn"
        Me.lblTransportTimeCSecondsULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeCSecondsULearn.TabIndex = 149
        Me.lblTransportTimeCSecondsULearn.Text = "s"
        '
        'lblTransportTimeBSecondsULearn
        '
        Me.lblTransportTimeBSecondsULearn.AutoSize = True
        Me.lblTransportTimeBSecondsULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeBSecondsULearn.Location = New System.Drawing.Point(134, 187)
        Me.lblTransportTimeBSecondsULearn.Name = "lblTransportTimeBSecondsULearn"
        Me.lblTransportTimeBSecondsULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeBSecondsULearn.TabIndex = 148
        Me.lblTransportTimeBSecondsULearn.Text = "s"
        '
        'lblTransportTimeASecondsULearn
        '
        Me.lblTransportTimeASecondsULearn.AutoSize = True
        Me.lblTransportTimeASecondsULearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeASecondsULearn.Location = New System.Drawing.Point(134, 245)
        Me.lblTransportTimeASecondsULearn.Name = "lblTransportTimeASecondsULearn"
        Me.lblTransportTimeASecondsULearn.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeASecondsULearn.TabIndex = 147
        Me.lblTransportTimeASecondsULearn.Text = "s"
        '
        'picLineTransportTimeALearn
        '
        Me.picLineTransportTimeALearn.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeALearn.Location = New System.Drawing.Point(58, 251)
        Me.picLineTransportTimeALearn.Name = "picLineTransportTimeALearn"
        Me.picLineTransportTimeALearn.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeALearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeALearn.TabIndex = 146
        Me.picLineTransportTimeALearn.TabStop = False
        '
        'picLineTransportTimeBLearn
        '
        Me.picLineTransportTimeBLearn.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeBLearn.Location = New System.Drawing.Point(58, 193)
        Me.picLineTransportTimeBLearn.Name = "picLineTransportTimeBLearn"
        Me.picLineTransportTimeBLearn.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeBLearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeBLearn.TabIndex = 145
        Me.picLineTransportTimeBLearn.TabStop = False
        '
        'picLineTransportTimeCLearn
        '
        Me.picLineTransportTimeCLearn.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeCLearn.Location = New System.Drawing.Point(58, 135)
        Me.picLineTransportTimeCLearn.Name = "picLineTransportTimeCLearn"
        Me.picLineTransportTimeCLearn.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeCLearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeCLearn.TabIndex = 144
        Me.picLineTransportTimeCLearn.TabStop = False
        '
        'picLineTransportTimeDLearn
        '
        Me.picLineTransportTimeDLearn.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeDLearn.Location = New System.Drawing.Point(58, 77)
        Me.picLineTransportTimeDLearn.Name = "picLineTransportTimeDLearn"
        Me.picLineTransportTimeDLearn.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeDLearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeDLearn.TabIndex = 143
        Me.picLineTransportTimeDLearn.TabStop = False
        '
        'picLineTransportTimeELearn
        '
        Me.picLineTransportTimeELearn.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeELearn.Location = New System.Drawing.Point(58, 18)
        Me.picLineTransportTimeELearn.Name = "picLineTransportTimeELearn"
        Me.picLineTransportTimeELearn.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeELearn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeELearn.TabIndex = 142
        Me.picLineTransportTimeELearn.TabStop = False
        '
        'picRoomIdentGraph_B
        '
        Me.picRoomIdentGraph_B.Image = My.Resources.Resources.RoomIdent_B
        Me.picRoomIdentGraph_B.Location = New System.Drawing.Point(46, 190)
        Me.picRoomIdentGraph_B.Name = "picRoomIdentGraph_B"
        Me.picRoomIdentGraph_B.Size = New System.Drawing.Size(10, 107)
        Me.picRoomIdentGraph_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRoomIdentGraph_B.TabIndex = 138
        Me.picRoomIdentGraph_B.TabStop = False
        '
        'picRoomIdentGraph_C
        '
        Me.picRoomIdentGraph_C.Image = My.Resources.Resources.RoomIdent_C
        Me.picRoomIdentGraph_C.Location = New System.Drawing.Point(46, 132)
        Me.picRoomIdentGraph_C.Name = "picRoomIdentGraph_C"
        Me.picRoomIdentGraph_C.Size = New System.Drawing.Size(10, 165)
        Me.picRoomIdentGraph_C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRoomIdentGraph_C.TabIndex = 139
        Me.picRoomIdentGraph_C.TabStop = False
        '
        'picRoomIdentGraph_D
        '
        Me.picRoomIdentGraph_D.Image = My.Resources.Resources.RoomIdent_D
        Me.picRoomIdentGraph_D.Location = New System.Drawing.Point(46, 74)
        Me.picRoomIdentGraph_D.Name = "picRoomIdentGraph_D"
        Me.picRoomIdentGraph_D.Size = New System.Drawing.Size(10, 223)
        Me.picRoomIdentGraph_D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRoomIdentGraph_D.TabIndex = 140
        Me.picRoomIdentGraph_D.TabStop = False
        '
        'picRoomIdentGraph_E
        '
        Me.picRoomIdentGraph_E.Image = My.Resources.Resources.RoomIdent
        Me.picRoomIdentGraph_E.Location = New System.Drawing.Point(46, 15)
        Me.picRoomIdentGraph_E.Name = "picRoomIdentGraph_E"
        Me.picRoomIdentGraph_E.Size = New System.Drawing.Size(10, 282)
        Me.picRoomIdentGraph_E.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRoomIdentGraph_E.TabIndex = 141
        Me.picRoomIdentGraph_E.TabStop = False
        '
        'lblAirSamplingPointELearn
        '
        Me.lblAirSamplingPointELearn.AutoSize = True
        Me.lblAirSamplingPointELearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointELearn.Location = New System.Drawing.Point(2, 12)
        Me.lblAirSamplingPointELearn.Name = "lblAirSamplingPointELearn"
        Me.lblAirSamplingPointELearn.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointELearn.TabIndex = 98
        Me.lblAirSamplingPointELearn.Text = "E"
        '
        'lblAirSamplingPointDLearn
        '
        Me.lblAirSamplingPointDLearn.AutoSize = True
        Me.lblAirSamplingPointDLearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointDLearn.Location = New System.Drawing.Point(2, 70)
        Me.lblAirSamplingPointDLearn.Name = "lblAirSamplingPointDLearn"
        Me.lblAirSamplingPointDLearn.Size = New System.Drawing.Size(15, 13)
        Me.lblAirSamplingPointDLearn.TabIndex = 97
        Me.lblAirSamplingPointDLearn.Text = "D"
        '
        'lblAirSamplingPointCLearn
        '
        Me.lblAirSamplingPointCLearn.AutoSize = True
        Me.lblAirSamplingPointCLearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointCLearn.Location = New System.Drawing.Point(2, 128)
        Me.lblAirSamplingPointCLearn.Name = "lblAirSamplingPointCLearn"
        Me.lblAirSamplingPointCLearn.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointCLearn.TabIndex = 96
        Me.lblAirSamplingPointCLearn.Text = "C"
        '
        'lblAirSamplingPointBLEarn
        '
        Me.lblAirSamplingPointBLEarn.AutoSize = True
        Me.lblAirSamplingPointBLEarn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointBLEarn.Location = New System.Drawing.Point(2, 186)
        Me.lblAirSamplingPointBLEarn.Name = "lblAirSamplingPointBLEarn"
        Me.lblAirSamplingPointBLEarn.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointBLEarn.TabIndex = 95
        Me.lblAirSamplingPointBLEarn.Text = "B"
        '
        'lblAirSamplingPointALearn
        '
        Me.lblAirSamplingPointALearn.AutoSize = True
        Me.lblAirSamplingPointALearn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointALearn.Location = New System.Drawing.Point(2, 244)
        Me.lblAirSamplingPointALearn.Name = "lblAirSamplingPointALearn"
        Me.lblAirSamplingPointALearn.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointALearn.TabIndex = 94
        Me.lblAirSamplingPointALearn.Text = "A"
        '
        'optAirSamplingPointA
        '
        Me.optAirSamplingPointA.AutoSize = True
        Me.optAirSamplingPointA.Checked = True
        Me.optAirSamplingPointA.Location = New System.Drawing.Point(22, 244)
        Me.optAirSamplingPointA.Name = "optAirSamplingPointA"
        Me.optAirSamplingPointA.Size = New System.Drawing.Size(14, 13)
        Me.optAirSamplingPointA.TabIndex = 7
        Me.optAirSamplingPointA.TabStop = True
        Me.optAirSamplingPointA.UseVisualStyleBackColor = True
        '
        'optAirSamplingPointE
        '
        Me.optAirSamplingPointE.AutoSize = True
        Me.optAirSamplingPointE.Location = New System.Drawing.Point(22, 12)
        Me.optAirSamplingPointE.Name = "optAirSamplingPointE"
        Me.optAirSamplingPointE.Size = New System.Drawing.Size(14, 13)
        Me.optAirSamplingPointE.TabIndex = 3
        Me.optAirSamplingPointE.UseVisualStyleBackColor = True
        '
        'optAirSamplingPointD
        '
        Me.optAirSamplingPointD.AutoSize = True
        Me.optAirSamplingPointD.Location = New System.Drawing.Point(22, 70)
        Me.optAirSamplingPointD.Name = "optAirSamplingPointD"
        Me.optAirSamplingPointD.Size = New System.Drawing.Size(14, 13)
        Me.optAirSamplingPointD.TabIndex = 4
        Me.optAirSamplingPointD.UseVisualStyleBackColor = True
        '
        'optAirSamplingPointC
        '
        Me.optAirSamplingPointC.AutoSize = True
        Me.optAirSamplingPointC.Location = New System.Drawing.Point(22, 128)
        Me.optAirSamplingPointC.Name = "optAirSamplingPointC"
        Me.optAirSamplingPointC.Size = New System.Drawing.Size(14, 13)
        Me.optAirSamplingPointC.TabIndex = 5
        Me.optAirSamplingPointC.UseVisualStyleBackColor = True
        '
        'optAirSamplingPointB
        '
        Me.optAirSamplingPointB.AutoSize = True
        Me.optAirSamplingPointB.Location = New System.Drawing.Point(22, 186)
        Me.optAirSamplingPointB.Name = "optAirSamplingPointB"
        Me.optAirSamplingPointB.Size = New System.Drawing.Size(14, 13)
        Me.optAirSamplingPointB.TabIndex = 6
        Me.optAirSamplingPointB.UseVisualStyleBackColor = True
        '
        'numTransportTimeA
        '
        Me.numTransportTimeA.DecimalPlaces = 1
        Me.numTransportTimeA.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTransportTimeA.Location = New System.Drawing.Point(76, 241)
        Me.numTransportTimeA.Maximum = New Decimal(New Integer() {6552, 0, 0, 65536})
        Me.numTransportTimeA.Name = "numTransportTimeA"
    End Sub

End Class
