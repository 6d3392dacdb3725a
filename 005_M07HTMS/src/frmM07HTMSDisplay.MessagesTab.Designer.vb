Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    'HINWEIS: Die Prozedur wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.picGraph02.Size = New System.Drawing.Size(23, 270)
        Me.picGraph02.TabIndex = 0
        Me.picGraph02.TabStop = False
        'lblDetectorState01
        Me.lblDetectorState01.BackColor = System.Drawing.Color.White
        Me.lblDetectorState01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDetectorState01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetectorState01.Location = New System.Drawing.Point(29, 329)
        Me.lblDetectorState01.Name = "lblDetectorState01"
        Me.lblDetectorState01.Size = New System.Drawing.Size(87, 18)
        Me.lblDetectorState01.TabIndex = 9
        Me.lblDetectorState01.Text = "0"
        Me.lblDetectorState01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'fraAirFlow01
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        Me.fraAirFlow01.Location = New System.Drawing.Point(386, 6)
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.fraAirFlow01.Size = New System.Drawing.Size(142, 362)
        Me.fraAirFlow01.TabIndex = 124
        Me.fraAirFlow01.TabStop = False
        Me.fraAirFlow01.Text = "Luftstrom"
        'lblAirFlow01
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow01.Location = New System.Drawing.Point(29, 329)
        Me.lblAirFlow01.Name = "lblAirFlow01"
        Me.lblAirFlow01.Size = New System.Drawing.Size(87, 18)
        Me.lblAirFlow01.TabIndex = 9
        Me.lblAirFlow01.Text = "0"
        Me.lblAirFlow01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'fraGauge01
        Me.fraGauge01.Controls.Add(Me.lblGauge01_2)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_1)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_0)
        Me.fraGauge01.Controls.Add(Me.picGauge01)
        Me.fraGauge01.Location = New System.Drawing.Point(28, 19)
        Me.fraGauge01.Name = "fraGauge01"
        Me.fraGauge01.Size = New System.Drawing.Size(99, 304)
        Me.fraGauge01.TabIndex = 0
        'lblGauge01_2
        Me.lblGauge01_2.AutoSize = True
        Me.lblGauge01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_2.Location = New System.Drawing.Point(45, 64)
        Me.lblGauge01_2.Name = "lblGauge01_2"
        Me.lblGauge01_2.Size = New System.Drawing.Size(32, 13)
        Me.lblGauge01_2.TabIndex = 9
        Me.lblGauge01_2.Text = "30 %"
        'lblGauge01_1
        Me.lblGauge01_1.AutoSize = True
        Me.lblGauge01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_1.Location = New System.Drawing.Point(45, 147)
        Me.lblGauge01_1.Name = "lblGauge01_1"
        Me.lblGauge01_1.Size = New System.Drawing.Size(24, 13)
        Me.lblGauge01_1.TabIndex = 8
        Me.lblGauge01_1.Text = "0 %"
        'lblGauge01_0
        Me.lblGauge01_0.AutoSize = True
        Me.lblGauge01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_0.Location = New System.Drawing.Point(45, 225)
        Me.lblGauge01_0.Name = "lblGauge01_0"
        Me.lblGauge01_0.Size = New System.Drawing.Size(33, 13)
        Me.lblGauge01_0.TabIndex = 7
        Me.lblGauge01_0.Text = "-30 %"
        'picGauge01
        Me.picGauge01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGauge01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGauge01.Location = New System.Drawing.Point(16, 16)
        Me.picGauge01.Name = "picGauge01"
        Me.picGauge01.Size = New System.Drawing.Size(23, 270)
        Me.picGauge01.TabIndex = 0
        Me.picGauge01.TabStop = False
        'fraSmokelevel01
        Me.fraSmokelevel01.Controls.Add(Me.lblSmokelevel01)
        Me.fraSmokelevel01.Controls.Add(Me.fraGraph01)
        Me.fraSmokelevel01.Location = New System.Drawing.Point(6, 6)
        Me.fraSmokelevel01.Name = "fraSmokelevel01"
        Me.fraSmokelevel01.Size = New System.Drawing.Size(185, 362)
        Me.fraSmokelevel01.TabIndex = 45
        Me.fraSmokelevel01.TabStop = False
        Me.fraSmokelevel01.Text = "Rauchpegel"
        'lblSmokelevel01
        Me.lblSmokelevel01.BackColor = System.Drawing.Color.White
        Me.lblSmokelevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSmokelevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSmokelevel01.Location = New System.Drawing.Point(50, 329)
        Me.lblSmokelevel01.Name = "lblSmokelevel01"
        Me.lblSmokelevel01.Size = New System.Drawing.Size(87, 18)
        Me.lblSmokelevel01.TabIndex = 13
        Me.lblSmokelevel01.Text = "0"
        Me.lblSmokelevel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'fraGraph01
        Me.fraGraph01.Controls.Add(Me.fraAlarmLevel01)
        Me.fraGraph01.Controls.Add(Me.picGraph01)
        Me.fraGraph01.Controls.Add(Me.fraAlarmPreLevel01)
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
        Me.fraGraph01.Location = New System.Drawing.Point(4, 19)
        Me.fraGraph01.Name = "fraGraph01"
        Me.fraGraph01.Size = New System.Drawing.Size(179, 304)
        Me.fraGraph01.TabIndex = 0
        'fraAlarmLevel01
        Me.fraAlarmLevel01.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmLevel01.Controls.Add(Me.picLEDAlarmLevel01)
        Me.fraAlarmLevel01.Controls.Add(Me.picAlarmLevelLine01)
        Me.fraAlarmLevel01.Controls.Add(Me.lblAlarmLevel01)
        Me.fraAlarmLevel01.Controls.Add(Me.picAlarmLevel01)
        Me.fraAlarmLevel01.Location = New System.Drawing.Point(95, 0)
        Me.fraAlarmLevel01.Name = "fraAlarmLevel01"
        Me.fraAlarmLevel01.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmLevel01.TabIndex = 16
        'picLEDAlarmLevel01
        Me.picLEDAlarmLevel01.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmLevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmLevel01.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmLevel01.Name = "picLEDAlarmLevel01"
        Me.picLEDAlarmLevel01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmLevel01.TabIndex = 25
        Me.picLEDAlarmLevel01.TabStop = False
        'picAlarmLevelLine01
        Me.picAlarmLevelLine01.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmLevelLine01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevelLine01.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmLevelLine01.Name = "picAlarmLevelLine01"
        Me.picAlarmLevelLine01.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmLevelLine01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmLevelLine01.TabIndex = 26
        Me.picAlarmLevelLine01.TabStop = False
        'lblAlarmLevel01
        Me.lblAlarmLevel01.AutoSize = True
        Me.lblAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmLevel01.Location = New System.Drawing.Point(5, 32)
        Me.lblAlarmLevel01.Name = "lblAlarmLevel01"
        Me.lblAlarmLevel01.Size = New System.Drawing.Size(61, 13)
        Me.lblAlarmLevel01.TabIndex = 24
        Me.lblAlarmLevel01.Text = "Hauptalarm"
        'picAlarmLevel01
        Me.picAlarmLevel01.Image = My.Resources.Resources.Symbol_HA
        Me.picAlarmLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmLevel01.Location = New System.Drawing.Point(34, 1)
        Me.picAlarmLevel01.Name = "picAlarmLevel01"
        Me.picAlarmLevel01.Size = New System.Drawing.Size(45, 29)
        Me.picAlarmLevel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmLevel01.TabIndex = 4
        Me.picAlarmLevel01.TabStop = False
        'picGraph01
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01.Location = New System.Drawing.Point(72, 16)
        Me.picGraph01.Name = "picGraph01"
        Me.picGraph01.Size = New System.Drawing.Size(23, 270)
        Me.picGraph01.TabIndex = 0
        Me.picGraph01.TabStop = False
        'fraAlarmPreLevel01
        Me.fraAlarmPreLevel01.BackColor = System.Drawing.Color.Transparent
        Me.fraAlarmPreLevel01.Controls.Add(Me.picLEDAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.picAlarmPreLevelLine01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.lblAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Controls.Add(Me.picAlarmPreLevel01)
        Me.fraAlarmPreLevel01.Location = New System.Drawing.Point(95, 102)
        Me.fraAlarmPreLevel01.Name = "fraAlarmPreLevel01"
        Me.fraAlarmPreLevel01.Size = New System.Drawing.Size(82, 47)
        Me.fraAlarmPreLevel01.TabIndex = 17
        'picLEDAlarmPreLevel01
        Me.picLEDAlarmPreLevel01.BackColor = System.Drawing.Color.White
        Me.picLEDAlarmPreLevel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDAlarmPreLevel01.Location = New System.Drawing.Point(7, 16)
        Me.picLEDAlarmPreLevel01.Name = "picLEDAlarmPreLevel01"
        Me.picLEDAlarmPreLevel01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDAlarmPreLevel01.TabIndex = 25
        Me.picLEDAlarmPreLevel01.TabStop = False
        'picAlarmPreLevelLine01
        Me.picAlarmPreLevelLine01.Image = My.Resources.Resources.LineAlarmLevel
        Me.picAlarmPreLevelLine01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevelLine01.Location = New System.Drawing.Point(0, 16)
        Me.picAlarmPreLevelLine01.Name = "picAlarmPreLevelLine01"
        Me.picAlarmPreLevelLine01.Size = New System.Drawing.Size(8, 10)
        Me.picAlarmPreLevelLine01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarmPreLevelLine01.TabIndex = 26
        Me.picAlarmPreLevelLine01.TabStop = False
        'lblAlarmPreLevel01
        Me.lblAlarmPreLevel01.AutoSize = True
        Me.lblAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevel01.Location = New System.Drawing.Point(5, 32)
        Me.lblAlarmPreLevel01.Name = "lblAlarmPreLevel01"
        Me.lblAlarmPreLevel01.Size = New System.Drawing.Size(48, 13)
        Me.lblAlarmPreLevel01.TabIndex = 24
        Me.lblAlarmPreLevel01.Text = "Voralarm"
        'picAlarmPreLevel01
        Me.picAlarmPreLevel01.Image = My.Resources.Resources.Symbol_VA
        Me.picAlarmPreLevel01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlarmPreLevel01.Location = New System.Drawing.Point(38, 1)
        Me.picAlarmPreLevel01.Name = "picAlarmPreLevel01"
        Me.picAlarmPreLevel01.Size = New System.Drawing.Size(38, 29)
        Me.picAlarmPreLevel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAlarmPreLevel01.TabIndex = 4
        Me.picAlarmPreLevel01.TabStop = False
        'lblGraph01_4
        Me.lblGraph01_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_4.Location = New System.Drawing.Point(51, 180)
        Me.lblGraph01_4.Name = "lblGraph01_4"
        Me.lblGraph01_4.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_4.TabIndex = 13
        Me.lblGraph01_4.Text = "4"
        Me.lblGraph01_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_10
        Me.lblGraph01_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_10.Location = New System.Drawing.Point(3, 14)
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.lblGraph01_10.Size = New System.Drawing.Size(63, 13)
        Me.lblGraph01_10.TabIndex = 14
        Me.lblGraph01_10.Text = "10"
        Me.lblGraph01_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_9
        Me.lblGraph01_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_9.Location = New System.Drawing.Point(51, 41)
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.lblGraph01_9.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_9.TabIndex = 15
        Me.lblGraph01_9.Text = "9"
        Me.lblGraph01_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_8
        Me.lblGraph01_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_8.Location = New System.Drawing.Point(51, 70)
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.lblGraph01_8.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_8.TabIndex = 12
        Me.lblGraph01_8.Text = "8"
        Me.lblGraph01_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_7
        Me.lblGraph01_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_7.Location = New System.Drawing.Point(51, 99)
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.lblGraph01_7.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_7.TabIndex = 9
        Me.lblGraph01_7.Text = "7"
        Me.lblGraph01_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_6
        Me.lblGraph01_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_6.Location = New System.Drawing.Point(51, 124)
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.lblGraph01_6.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_6.TabIndex = 10
        Me.lblGraph01_6.Text = "6"
        Me.lblGraph01_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_5
        Me.lblGraph01_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_5.Location = New System.Drawing.Point(51, 152)
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.lblGraph01_5.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_5.TabIndex = 11
        Me.lblGraph01_5.Text = "5"
        Me.lblGraph01_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_3
        Me.lblGraph01_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_3.Location = New System.Drawing.Point(51, 198)
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.lblGraph01_3.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_3.TabIndex = 8
        Me.lblGraph01_3.Text = "3"
        Me.lblGraph01_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_2
        Me.lblGraph01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_2.Location = New System.Drawing.Point(51, 225)
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.lblGraph01_2.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_2.TabIndex = 7
        Me.lblGraph01_2.Text = "2"
        Me.lblGraph01_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_1
        Me.lblGraph01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_1.Location = New System.Drawing.Point(51, 248)
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.lblGraph01_1.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_1.TabIndex = 6
        Me.lblGraph01_1.Text = "1"
        Me.lblGraph01_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGraph01_0
        Me.lblGraph01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_0.Location = New System.Drawing.Point(51, 273)
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.lblGraph01_0.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_0.TabIndex = 5
        Me.lblGraph01_0.Text = "0"
        Me.lblGraph01_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        'fraRelays01
        Me.fraRelays01.Controls.Add(Me.lblRelayAlarmMain01)
        Me.fraRelays01.Controls.Add(Me.lblRelayFault01)
        Me.fraRelays01.Location = New System.Drawing.Point(197, 105)
        Me.fraRelays01.Name = "fraRelays01"
        Me.fraRelays01.Size = New System.Drawing.Size(183, 93)
        Me.fraRelays01.TabIndex = 131
        Me.fraRelays01.TabStop = False
        Me.fraRelays01.Text = "Relaiszustände"
        'lblRelayAlarmMain01
        Me.lblRelayAlarmMain01.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMain01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMain01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMain01.Location = New System.Drawing.Point(49, 24)
        Me.lblRelayAlarmMain01.Name = "lblRelayAlarmMain01"
        Me.lblRelayAlarmMain01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMain01.TabIndex = 19
        Me.lblRelayAlarmMain01.Text = "Hauptalarm"
        Me.lblRelayAlarmMain01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblRelayFault01
        Me.lblRelayFault01.BackColor = System.Drawing.Color.White
        Me.lblRelayFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFault01.Location = New System.Drawing.Point(49, 58)
        Me.lblRelayFault01.Name = "lblRelayFault01"
        Me.lblRelayFault01.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFault01.TabIndex = 22
        Me.lblRelayFault01.Text = "Störung"
        Me.lblRelayFault01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TabPage2
        Me.TabPage2.Controls.Add(Me.fraSwParaNr)
        Me.TabPage2.Controls.Add(Me.fraMessagesReset)
        Me.TabPage2.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage2.Controls.Add(Me.fraMessages)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(685, 436)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        'fraSwParaNr
        Me.fraSwParaNr.Controls.Add(Me.lblParameterD)
        Me.fraSwParaNr.Controls.Add(Me.lblParameter)
        Me.fraSwParaNr.Controls.Add(Me.lblSoftwareD)
        Me.fraSwParaNr.Controls.Add(Me.lblSoftware)
        Me.fraSwParaNr.Location = New System.Drawing.Point(6, 381)
        Me.fraSwParaNr.Name = "fraSwParaNr"
        Me.fraSwParaNr.Size = New System.Drawing.Size(673, 49)
        Me.fraSwParaNr.TabIndex = 89
        Me.fraSwParaNr.TabStop = False
        'lblParameterD
        Me.lblParameterD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblParameterD.Location = New System.Drawing.Point(379, 24)
        Me.lblParameterD.Name = "lblParameterD"
        Me.lblParameterD.Size = New System.Drawing.Size(145, 13)
        Me.lblParameterD.TabIndex = 63
        Me.lblParameterD.Text = "Parameter-Nummer"
        Me.lblParameterD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblParameter
        Me.lblParameter.BackColor = System.Drawing.Color.White
        Me.lblParameter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParameter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblParameter.Location = New System.Drawing.Point(530, 21)
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(75, 18)
        Me.lblParameter.TabIndex = 62
        Me.lblParameter.Text = "0"
        Me.lblParameter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblSoftwareD
        Me.lblSoftwareD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareD.Location = New System.Drawing.Point(11, 21)
        Me.lblSoftwareD.Name = "lblSoftwareD"
        Me.lblSoftwareD.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareD.TabIndex = 61
        Me.lblSoftwareD.Text = "Software-Nummer"
        Me.lblSoftwareD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblSoftware
        Me.lblSoftware.BackColor = System.Drawing.Color.White
        Me.lblSoftware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftware.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftware.Location = New System.Drawing.Point(162, 18)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftware.TabIndex = 60
        Me.lblSoftware.Text = "0"
        Me.lblSoftware.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'fraMessagesReset
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        Me.fraMessagesReset.Location = New System.Drawing.Point(467, 316)
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.fraMessagesReset.Size = New System.Drawing.Size(212, 59)
        Me.fraMessagesReset.TabIndex = 88
        Me.fraMessagesReset.TabStop = False
        Me.fraMessagesReset.Text = "Gespeicherte Meldungen"
        'btnMessagesReset
        Me.btnMessagesReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMessagesReset.Location = New System.Drawing.Point(56, 22)
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.btnMessagesReset.Size = New System.Drawing.Size(100, 25)
        Me.btnMessagesReset.TabIndex = 32
        Me.btnMessagesReset.Text = "Rückstellen"
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        'fraMessagesLegend
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(6, 316)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(455, 59)
        Me.fraMessagesLegend.TabIndex = 39
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        'lblErrSavLegend
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(300, 28)
        Me.lblErrSavLegend.Name = "lblErrSavLegend"
        Me.lblErrSavLegend.Size = New System.Drawing.Size(106, 13)
        Me.lblErrSavLegend.TabIndex = 29
        Me.lblErrSavLegend.Text = "Meldung gespeichert"
        'picErrSavLegend
        Me.picErrSavLegend.BackColor = System.Drawing.Color.White
        Me.picErrSavLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrSavLegend.Image = My.Resources.Resources.MessageSaved
        Me.picErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrSavLegend.Location = New System.Drawing.Point(268, 29)
        Me.picErrSavLegend.Name = "picErrSavLegend"
        Me.picErrSavLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrSavLegend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrSavLegend.TabIndex = 28
        Me.picErrSavLegend.TabStop = False
        'lblErrActLegend
        Me.lblErrActLegend.AutoSize = True
        Me.lblErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrActLegend.Location = New System.Drawing.Point(63, 28)
        Me.lblErrActLegend.Name = "lblErrActLegend"
        Me.lblErrActLegend.Size = New System.Drawing.Size(85, 13)
        Me.lblErrActLegend.TabIndex = 27
        Me.lblErrActLegend.Text = "Meldung liegt an"
        'picErrActLegend
        Me.picErrActLegend.BackColor = System.Drawing.Color.Yellow
        Me.picErrActLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrActLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrActLegend.Location = New System.Drawing.Point(31, 29)
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.picErrActLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrActLegend.TabIndex = 26
        Me.picErrActLegend.TabStop = False
        'fraMessages
        Me.fraMessages.Controls.Add(Me.lblErrWrongSensitivity)
        Me.fraMessages.Controls.Add(Me.picErrWrongSensitivity)
        Me.fraMessages.Controls.Add(Me.lblErrRedundancyFanActive)
        Me.fraMessages.Controls.Add(Me.picErrRedundancyFanActive)
        Me.fraMessages.Controls.Add(Me.lblErrFirePanelInterfaceDefective)
        Me.fraMessages.Controls.Add(Me.picErrFirePanelInterfaceDefective)
        Me.fraMessages.Controls.Add(Me.lblErrAirflow07)
        Me.fraMessages.Controls.Add(Me.picErrAirflow07)
        Me.fraMessages.Controls.Add(Me.lblErrAirflow06)
        Me.fraMessages.Controls.Add(Me.picErrAirflow06)
        Me.fraMessages.Controls.Add(Me.lblErrAirflow05)
        Me.fraMessages.Controls.Add(Me.picErrAirflow05)
        Me.fraMessages.Controls.Add(Me.lblErrDetectorDusty)
        Me.fraMessages.Controls.Add(Me.picErrDetectorDusty)
        Me.fraMessages.Controls.Add(Me.lblErrProgramFault)
        Me.fraMessages.Controls.Add(Me.picErrProgramFault)
        Me.fraMessages.Controls.Add(Me.lblErrDetectorFault)
        Me.fraMessages.Controls.Add(Me.picErrDetectorFault)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowTooSmall)
        Me.fraMessages.Controls.Add(Me.lblErrAirflowTooLarge)
        Me.fraMessages.Controls.Add(Me.picErrAirflowTooLarge)
        Me.fraMessages.Controls.Add(Me.picErrAirflowTooSmall)
        Me.fraMessages.Location = New System.Drawing.Point(6, 6)
        Me.fraMessages.Name = "fraMessages"
        Me.fraMessages.Size = New System.Drawing.Size(673, 304)
        Me.fraMessages.TabIndex = 38
        Me.fraMessages.TabStop = False
        'lblErrWrongSensitivity
        Me.lblErrWrongSensitivity.AutoSize = True
        Me.lblErrWrongSensitivity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrWrongSensitivity.Location = New System.Drawing.Point(358, 179)
        Me.lblErrWrongSensitivity.Name = "lblErrWrongSensitivity"
        Me.lblErrWrongSensitivity.Size = New System.Drawing.Size(97, 13)
        Me.lblErrWrongSensitivity.TabIndex = 77
        Me.lblErrWrongSensitivity.Text = "Falsche Sensibilität"
        'picErrWrongSensitivity
        Me.picErrWrongSensitivity.BackColor = System.Drawing.Color.White
        Me.picErrWrongSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrWrongSensitivity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrWrongSensitivity.Location = New System.Drawing.Point(326, 180)
        Me.picErrWrongSensitivity.Name = "picErrWrongSensitivity"
        Me.picErrWrongSensitivity.Size = New System.Drawing.Size(26, 10)
        Me.picErrWrongSensitivity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrWrongSensitivity.TabIndex = 76
        Me.picErrWrongSensitivity.TabStop = False
        'lblErrRedundancyFanActive
        Me.lblErrRedundancyFanActive.AutoSize = True
        Me.lblErrRedundancyFanActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrRedundancyFanActive.Location = New System.Drawing.Point(358, 218)
        Me.lblErrRedundancyFanActive.Name = "lblErrRedundancyFanActive"
        Me.lblErrRedundancyFanActive.Size = New System.Drawing.Size(151, 13)
        Me.lblErrRedundancyFanActive.TabIndex = 75
        Me.lblErrRedundancyFanActive.Text = "Redundanzlüfter eingeschaltet"
        'picErrRedundancyFanActive
        Me.picErrRedundancyFanActive.BackColor = System.Drawing.Color.White
        Me.picErrRedundancyFanActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrRedundancyFanActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrRedundancyFanActive.Location = New System.Drawing.Point(326, 219)
        Me.picErrRedundancyFanActive.Name = "picErrRedundancyFanActive"
        Me.picErrRedundancyFanActive.Size = New System.Drawing.Size(26, 10)
        Me.picErrRedundancyFanActive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrRedundancyFanActive.TabIndex = 74
        Me.picErrRedundancyFanActive.TabStop = False
        'lblErrFirePanelInterfaceDefective
        Me.lblErrFirePanelInterfaceDefective.AutoSize = True
        Me.lblErrFirePanelInterfaceDefective.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrFirePanelInterfaceDefective.Location = New System.Drawing.Point(358, 257)
        Me.lblErrFirePanelInterfaceDefective.Name = "lblErrFirePanelInterfaceDefective"
        Me.lblErrFirePanelInterfaceDefective.Size = New System.Drawing.Size(130, 13)
        Me.lblErrFirePanelInterfaceDefective.TabIndex = 73
        Me.lblErrFirePanelInterfaceDefective.Text = "Zentralen-Interface defekt"
        'picErrFirePanelInterfaceDefective
        Me.picErrFirePanelInterfaceDefective.BackColor = System.Drawing.Color.White
        Me.picErrFirePanelInterfaceDefective.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrFirePanelInterfaceDefective.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrFirePanelInterfaceDefective.Location = New System.Drawing.Point(326, 258)
        Me.picErrFirePanelInterfaceDefective.Name = "picErrFirePanelInterfaceDefective"
        Me.picErrFirePanelInterfaceDefective.Size = New System.Drawing.Size(26, 10)
        Me.picErrFirePanelInterfaceDefective.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrFirePanelInterfaceDefective.TabIndex = 72
        Me.picErrFirePanelInterfaceDefective.TabStop = False
        'lblErrAirflow07
        Me.lblErrAirflow07.AutoSize = True
        Me.lblErrAirflow07.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflow07.Location = New System.Drawing.Point(63, 139)
        Me.lblErrAirflow07.Name = "lblErrAirflow07"
        Me.lblErrAirflow07.Size = New System.Drawing.Size(175, 13)
        Me.lblErrAirflow07.TabIndex = 67
        Me.lblErrAirflow07.Text = "Luftstrominitialisierung abgebrochen"
        'picErrAirflow07
        Me.picErrAirflow07.BackColor = System.Drawing.Color.White
        Me.picErrAirflow07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflow07.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflow07.Location = New System.Drawing.Point(31, 141)
        Me.picErrAirflow07.Name = "picErrAirflow07"
        Me.picErrAirflow07.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflow07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflow07.TabIndex = 66
        Me.picErrAirflow07.TabStop = False
        'lblErrAirflow06
        Me.lblErrAirflow06.AutoSize = True
        Me.lblErrAirflow06.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflow06.Location = New System.Drawing.Point(63, 217)
        Me.lblErrAirflow06.Name = "lblErrAirflow06"
        Me.lblErrAirflow06.Size = New System.Drawing.Size(102, 13)
        Me.lblErrAirflow06.TabIndex = 65
        Me.lblErrAirflow06.Text = "Luftstrom abgefallen"
        'picErrAirflow06
        Me.picErrAirflow06.BackColor = System.Drawing.Color.White
        Me.picErrAirflow06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflow06.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflow06.Location = New System.Drawing.Point(31, 219)
        Me.picErrAirflow06.Name = "picErrAirflow06"
        Me.picErrAirflow06.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflow06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflow06.TabIndex = 64
        Me.picErrAirflow06.TabStop = False
        'lblErrAirflow05
        Me.lblErrAirflow05.AutoSize = True
        Me.lblErrAirflow05.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflow05.Location = New System.Drawing.Point(63, 178)
        Me.lblErrAirflow05.Name = "lblErrAirflow05"
        Me.lblErrAirflow05.Size = New System.Drawing.Size(111, 13)
        Me.lblErrAirflow05.TabIndex = 63
        Me.lblErrAirflow05.Text = "Luftstrom angestiegen"
        'picErrAirflow05
        Me.picErrAirflow05.BackColor = System.Drawing.Color.White
        Me.picErrAirflow05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflow05.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflow05.Location = New System.Drawing.Point(31, 180)
        Me.picErrAirflow05.Name = "picErrAirflow05"
        Me.picErrAirflow05.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflow05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflow05.TabIndex = 62
        Me.picErrAirflow05.TabStop = False
        'lblErrDetectorDusty
        Me.lblErrDetectorDusty.AutoSize = True
        Me.lblErrDetectorDusty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorDusty.Location = New System.Drawing.Point(358, 61)
        Me.lblErrDetectorDusty.Name = "lblErrDetectorDusty"
        Me.lblErrDetectorDusty.Size = New System.Drawing.Size(129, 13)
        Me.lblErrDetectorDusty.TabIndex = 59
        Me.lblErrDetectorDusty.Text = "Messkammer verschmutzt"
        'picErrDetectorDusty
        Me.picErrDetectorDusty.BackColor = System.Drawing.Color.White
        Me.picErrDetectorDusty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorDusty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorDusty.Location = New System.Drawing.Point(326, 63)
        Me.picErrDetectorDusty.Name = "picErrDetectorDusty"
        Me.picErrDetectorDusty.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorDusty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorDusty.TabIndex = 58
        Me.picErrDetectorDusty.TabStop = False
        'lblErrProgramFault
        Me.lblErrProgramFault.AutoSize = True
        Me.lblErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrProgramFault.Location = New System.Drawing.Point(358, 140)
        Me.lblErrProgramFault.Name = "lblErrProgramFault"
        Me.lblErrProgramFault.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault.TabIndex = 61
        Me.lblErrProgramFault.Text = "Programmstörung"
        'picErrProgramFault
        Me.picErrProgramFault.BackColor = System.Drawing.Color.White
        Me.picErrProgramFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrProgramFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrProgramFault.Location = New System.Drawing.Point(326, 141)
        Me.picErrProgramFault.Name = "picErrProgramFault"
        Me.picErrProgramFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrProgramFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrProgramFault.TabIndex = 60
        Me.picErrProgramFault.TabStop = False
        'lblErrDetectorFault
        Me.lblErrDetectorFault.AutoSize = True
        Me.lblErrDetectorFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorFault.Location = New System.Drawing.Point(358, 101)
        Me.lblErrDetectorFault.Name = "lblErrDetectorFault"
        Me.lblErrDetectorFault.Size = New System.Drawing.Size(124, 13)
        Me.lblErrDetectorFault.TabIndex = 57
        Me.lblErrDetectorFault.Text = "Detektionseinheit gestört"
        'picErrDetectorFault
        Me.picErrDetectorFault.BackColor = System.Drawing.Color.White
        Me.picErrDetectorFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrDetectorFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrDetectorFault.Location = New System.Drawing.Point(326, 102)
        Me.picErrDetectorFault.Name = "picErrDetectorFault"
        Me.picErrDetectorFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrDetectorFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrDetectorFault.TabIndex = 56
        Me.picErrDetectorFault.TabStop = False
        'lblErrAirflowTooSmall
        Me.lblErrAirflowTooSmall.AutoSize = True
        Me.lblErrAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooSmall.Location = New System.Drawing.Point(63, 100)
        Me.lblErrAirflowTooSmall.Name = "lblErrAirflowTooSmall"
        Me.lblErrAirflowTooSmall.Size = New System.Drawing.Size(89, 13)
        Me.lblErrAirflowTooSmall.TabIndex = 55
        Me.lblErrAirflowTooSmall.Text = "Luftstrom zu klein"
        'lblErrAirflowTooLarge
        Me.lblErrAirflowTooLarge.AutoSize = True
        Me.lblErrAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirflowTooLarge.Location = New System.Drawing.Point(63, 61)
        Me.lblErrAirflowTooLarge.Name = "lblErrAirflowTooLarge"
        Me.lblErrAirflowTooLarge.Size = New System.Drawing.Size(88, 13)
        Me.lblErrAirflowTooLarge.TabIndex = 53
        Me.lblErrAirflowTooLarge.Text = "Luftstrom zu groß"
        'picErrAirflowTooLarge
        Me.picErrAirflowTooLarge.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooLarge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooLarge.Location = New System.Drawing.Point(31, 63)
        Me.picErrAirflowTooLarge.Name = "picErrAirflowTooLarge"
        Me.picErrAirflowTooLarge.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooLarge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooLarge.TabIndex = 52
        Me.picErrAirflowTooLarge.TabStop = False
        'picErrAirflowTooSmall
        Me.picErrAirflowTooSmall.BackColor = System.Drawing.Color.White
        Me.picErrAirflowTooSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrAirflowTooSmall.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirflowTooSmall.Location = New System.Drawing.Point(31, 102)
        Me.picErrAirflowTooSmall.Name = "picErrAirflowTooSmall"
        Me.picErrAirflowTooSmall.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowTooSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowTooSmall.TabIndex = 48
        Me.picErrAirflowTooSmall.TabStop = False
        'TabPage3
        Me.TabPage3.Controls.Add(Me.fraSettingsAirflow)
        Me.TabPage3.Controls.Add(Me.fraSettings)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(685, 436)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        'fraSettingsAirflow
        Me.fraSettingsAirflow.Controls.Add(Me.fraFanVoltage)
        Me.fraSettingsAirflow.Controls.Add(Me.fraAirPressure)
        Me.fraSettingsAirflow.Controls.Add(Me.fraGeoHeight)
        Me.fraSettingsAirflow.Controls.Add(Me.picAirflowInitActive)
        Me.fraSettingsAirflow.Controls.Add(Me.lblAirflowInitActive)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowStandard)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowCancel)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowSave)
        Me.fraSettingsAirflow.Controls.Add(Me.btnSettingsAirflowUser)
        Me.fraSettingsAirflow.Location = New System.Drawing.Point(6, 263)
        Me.fraSettingsAirflow.Name = "fraSettingsAirflow"
        Me.fraSettingsAirflow.Size = New System.Drawing.Size(673, 167)
        Me.fraSettingsAirflow.TabIndex = 3
        Me.fraSettingsAirflow.TabStop = False
        'fraFanVoltage
        Me.fraFanVoltage.Controls.Add(Me.numFanVoltageUser)
        Me.fraFanVoltage.Controls.Add(Me.lblFanVoltageU)
        Me.fraFanVoltage.Controls.Add(Me.lblFanVoltage)
        Me.fraFanVoltage.Controls.Add(Me.lblFanVoltageD)
        Me.fraFanVoltage.Location = New System.Drawing.Point(5, 90)
        Me.fraFanVoltage.Name = "fraFanVoltage"
        Me.fraFanVoltage.Size = New System.Drawing.Size(414, 24)
        Me.fraFanVoltage.TabIndex = 132
        'numFanVoltageUser
        Me.numFanVoltageUser.DecimalPlaces = 1
        Me.numFanVoltageUser.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numFanVoltageUser.Location = New System.Drawing.Point(339, 4)
        Me.numFanVoltageUser.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.numFanVoltageUser.Minimum = New Decimal(New Integer() {700, 0, 0, 0})
        Me.numFanVoltageUser.Name = "numFanVoltageUser"
        Me.numFanVoltageUser.Size = New System.Drawing.Size(75, 20)
        Me.numFanVoltageUser.TabIndex = 79
        Me.numFanVoltageUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numFanVoltageUser.Value = New Decimal(New Integer() {700, 0, 0, 0})
        'lblFanVoltageU
        Me.lblFanVoltageU.AutoSize = True
        Me.lblFanVoltageU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFanVoltageU.Location = New System.Drawing.Point(241, 3)
        Me.lblFanVoltageU.Name = "lblFanVoltageU"
        Me.lblFanVoltageU.Size = New System.Drawing.Size(14, 13)
        Me.lblFanVoltageU.TabIndex = 129
        Me.lblFanVoltageU.Text = "V"
        'lblFanVoltage
        Me.lblFanVoltage.BackColor = System.Drawing.Color.White
        Me.lblFanVoltage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFanVoltage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFanVoltage.Location = New System.Drawing.Point(160, 0)
        Me.lblFanVoltage.Name = "lblFanVoltage"
        Me.lblFanVoltage.Size = New System.Drawing.Size(75, 18)
        Me.lblFanVoltage.TabIndex = 76
        Me.lblFanVoltage.Text = "0"
        Me.lblFanVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblFanVoltageD
        Me.lblFanVoltageD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFanVoltageD.Location = New System.Drawing.Point(9, 3)
        Me.lblFanVoltageD.Name = "lblFanVoltageD"
        Me.lblFanVoltageD.Size = New System.Drawing.Size(145, 13)
        Me.lblFanVoltageD.TabIndex = 24
        Me.lblFanVoltageD.Text = "Lüfterspannung"
        Me.lblFanVoltageD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'fraAirPressure
        Me.fraAirPressure.Controls.Add(Me.lblAirPressure)
        Me.fraAirPressure.Controls.Add(Me.lblAirPressureD)
        Me.fraAirPressure.Controls.Add(Me.lblAirPressureU)
        Me.fraAirPressure.Controls.Add(Me.numAirPressureUser)
        Me.fraAirPressure.Location = New System.Drawing.Point(5, 55)
        Me.fraAirPressure.Name = "fraAirPressure"
        Me.fraAirPressure.Size = New System.Drawing.Size(414, 32)
        Me.fraAirPressure.TabIndex = 131
        'lblAirPressure
        Me.lblAirPressure.BackColor = System.Drawing.Color.White
        Me.lblAirPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirPressure.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirPressure.Location = New System.Drawing.Point(160, 4)
        Me.lblAirPressure.Name = "lblAirPressure"
        Me.lblAirPressure.Size = New System.Drawing.Size(75, 18)
        Me.lblAirPressure.TabIndex = 29
        Me.lblAirPressure.Text = "1013"
        Me.lblAirPressure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAirPressureD
        Me.lblAirPressureD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirPressureD.Location = New System.Drawing.Point(21, 7)
        Me.lblAirPressureD.Name = "lblAirPressureD"
        Me.lblAirPressureD.Size = New System.Drawing.Size(133, 13)
        Me.lblAirPressureD.TabIndex = 28
        Me.lblAirPressureD.Text = "Luftdruck"
        Me.lblAirPressureD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblAirPressureU
        Me.lblAirPressureU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirPressureU.Location = New System.Drawing.Point(241, 7)
        Me.lblAirPressureU.Name = "lblAirPressureU"
        Me.lblAirPressureU.Size = New System.Drawing.Size(28, 13)
        Me.lblAirPressureU.TabIndex = 32
        Me.lblAirPressureU.Text = "hPa"
        'numAirPressureUser
        Me.numAirPressureUser.Location = New System.Drawing.Point(339, 2)
        Me.numAirPressureUser.Maximum = New Decimal(New Integer() {mlngAIR_PRESSURE_MAX, 0, 0, 0})
        Me.numAirPressureUser.Minimum = New Decimal(New Integer() {mlngAIR_PRESSURE_MIN, 0, 0, 0})
        Me.numAirPressureUser.Name = "numAirPressureUser"
        Me.numAirPressureUser.Size = New System.Drawing.Size(75, 20)
        Me.numAirPressureUser.TabIndex = 31
        Me.numAirPressureUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAirPressureUser.Value = New Decimal(New Integer() {mlngAIR_PRESSURE_MIN, 0, 0, 0})
        'fraGeoHeight
        Me.fraGeoHeight.Controls.Add(Me.numGeoHeightUser)
        Me.fraGeoHeight.Controls.Add(Me.lblGeoHeightD)
        Me.fraGeoHeight.Controls.Add(Me.lblGeoHeight)
        Me.fraGeoHeight.Controls.Add(Me.lblGeoHeightU)
        Me.fraGeoHeight.Location = New System.Drawing.Point(5, 19)
        Me.fraGeoHeight.Name = "fraGeoHeight"
        Me.fraGeoHeight.Size = New System.Drawing.Size(414, 32)
        Me.fraGeoHeight.TabIndex = 130
        'numGeoHeightUser
        Me.numGeoHeightUser.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.numGeoHeightUser.Location = New System.Drawing.Point(339, 10)
        Me.numGeoHeightUser.Maximum = New Decimal(New Integer() {9000, 0, 0, 0})
        Me.numGeoHeightUser.Name = "numGeoHeightUser"
        Me.numGeoHeightUser.Size = New System.Drawing.Size(75, 20)
        Me.numGeoHeightUser.TabIndex = 27
        Me.numGeoHeightUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblGeoHeightD
        Me.lblGeoHeightD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGeoHeightD.Location = New System.Drawing.Point(21, 12)
        Me.lblGeoHeightD.Name = "lblGeoHeightD"
        Me.lblGeoHeightD.Size = New System.Drawing.Size(133, 13)
        Me.lblGeoHeightD.TabIndex = 24
        Me.lblGeoHeightD.Text = "Höhe über NN"
        Me.lblGeoHeightD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblGeoHeight
        Me.lblGeoHeight.BackColor = System.Drawing.Color.White
        Me.lblGeoHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGeoHeight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGeoHeight.Location = New System.Drawing.Point(160, 9)
        Me.lblGeoHeight.Name = "lblGeoHeight"
        Me.lblGeoHeight.Size = New System.Drawing.Size(75, 18)
        Me.lblGeoHeight.TabIndex = 25
        Me.lblGeoHeight.Text = "0"
        Me.lblGeoHeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblGeoHeightU
        Me.lblGeoHeightU.AutoSize = True
        Me.lblGeoHeightU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGeoHeightU.Location = New System.Drawing.Point(241, 12)
        Me.lblGeoHeightU.Name = "lblGeoHeightU"
        Me.lblGeoHeightU.Size = New System.Drawing.Size(15, 13)
        Me.lblGeoHeightU.TabIndex = 26
        Me.lblGeoHeightU.Text = "m"
        'picAirflowInitActive
        Me.picAirflowInitActive.BackColor = System.Drawing.Color.White
        Me.picAirflowInitActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAirflowInitActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAirflowInitActive.Location = New System.Drawing.Point(619, 33)
        Me.picAirflowInitActive.Name = "picAirflowInitActive"
        Me.picAirflowInitActive.Size = New System.Drawing.Size(26, 10)
        Me.picAirflowInitActive.TabIndex = 74
        Me.picAirflowInitActive.TabStop = False
        'lblAirflowInitActive
        Me.lblAirflowInitActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowInitActive.Location = New System.Drawing.Point(425, 31)
        Me.lblAirflowInitActive.Name = "lblAirflowInitActive"
        Me.lblAirflowInitActive.Size = New System.Drawing.Size(188, 13)
        Me.lblAirflowInitActive.TabIndex = 40
        Me.lblAirflowInitActive.Text = "Luftstrominitialisierung aktiv"
        Me.lblAirflowInitActive.TextAlign = System.Drawing.ContentAlignment.TopRight
        'btnSettingsAirflowStandard
        Me.btnSettingsAirflowStandard.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsAirflowStandard.Location = New System.Drawing.Point(439, 136)
        Me.btnSettingsAirflowStandard.Name = "btnSettingsAirflowStandard"
        Me.btnSettingsAirflowStandard.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsAirflowStandard.TabIndex = 39
        Me.btnSettingsAirflowStandard.Text = "Standard"
        Me.btnSettingsAirflowStandard.UseVisualStyleBackColor = True
        'btnSettingsAirflowCancel
        Me.btnSettingsAirflowCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsAirflowCancel.Location = New System.Drawing.Point(545, 105)
        Me.btnSettingsAirflowCancel.Name = "btnSettingsAirflowCancel"
        Me.btnSettingsAirflowCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsAirflowCancel.TabIndex = 38
        Me.btnSettingsAirflowCancel.Text = "Abbrechen"
        Me.btnSettingsAirflowCancel.UseVisualStyleBackColor = True
        'btnSettingsAirflowSave
        Me.btnSettingsAirflowSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsAirflowSave.Location = New System.Drawing.Point(333, 136)
        Me.btnSettingsAirflowSave.Name = "btnSettingsAirflowSave"
        Me.btnSettingsAirflowSave.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsAirflowSave.TabIndex = 37
        Me.btnSettingsAirflowSave.Text = "Initialisieren"
        Me.btnSettingsAirflowSave.UseVisualStyleBackColor = True
        'btnSettingsAirflowUser
        Me.btnSettingsAirflowUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSettingsAirflowUser.Location = New System.Drawing.Point(545, 136)
        Me.btnSettingsAirflowUser.Name = "btnSettingsAirflowUser"
        Me.btnSettingsAirflowUser.Size = New System.Drawing.Size(100, 25)
        Me.btnSettingsAirflowUser.TabIndex = 36
        Me.btnSettingsAirflowUser.Text = "Einstellen"
        Me.btnSettingsAirflowUser.UseVisualStyleBackColor = True
        'fraSettings
        Me.fraSettings.Controls.Add(Me.numSensitivityUser)
        Me.fraSettings.Controls.Add(Me.fraMainAlarmRoomIdent)
        Me.fraSettings.Controls.Add(Me.fraAlarmPreLevel)
        Me.fraSettings.Controls.Add(Me.fraRoomIdent)
        Me.fraSettings.Controls.Add(Me.fraFaultLatch)
        Me.fraSettings.Controls.Add(Me.fraFaultDelay)
        Me.fraSettings.Controls.Add(Me.fraLogicSens)
        Me.fraSettings.Controls.Add(Me.fraDynamicAirflow)
        Me.fraSettings.Controls.Add(Me.btnSettingsStandard)
        Me.fraSettings.Controls.Add(Me.btnSettingsCancel)
        Me.fraSettings.Controls.Add(Me.btnSettingsSave)
        Me.fraSettings.Controls.Add(Me.btnSettingsUser)
        Me.fraSettings.Controls.Add(Me.numAlarmDelayUser)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelayU)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelay)
        Me.fraSettings.Controls.Add(Me.lblAlarmDelayD)
        Me.fraSettings.Controls.Add(Me.lblSensitivityU)
        Me.fraSettings.Controls.Add(Me.lblSensitivity)
        Me.fraSettings.Controls.Add(Me.lblSensitivityD)
        Me.fraSettings.Controls.Add(Me.fraAirflowThreshold)
        Me.fraSettings.Location = New System.Drawing.Point(6, 6)
        Me.fraSettings.Name = "fraSettings"
        Me.fraSettings.Size = New System.Drawing.Size(673, 251)
        Me.fraSettings.TabIndex = 2
        Me.fraSettings.TabStop = False
        'numSensitivityUser
        Me.numSensitivityUser.DecimalPlaces = 3
        Me.numSensitivityUser.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.numSensitivityUser.Location = New System.Drawing.Point(280, 28)
        Me.numSensitivityUser.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numSensitivityUser.Name = "numSensitivityUser"
        Me.numSensitivityUser.Size = New System.Drawing.Size(75, 20)
        Me.numSensitivityUser.TabIndex = 43
        Me.numSensitivityUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'fraMainAlarmRoomIdent
        Me.fraMainAlarmRoomIdent.Controls.Add(Me.lblMainAlarmRoomIdentD)
        Me.fraMainAlarmRoomIdent.Controls.Add(Me.chkMainAlarmRoomIdent)
        Me.fraMainAlarmRoomIdent.Controls.Add(Me.chkMainAlarmRoomIdentUser)
        Me.fraMainAlarmRoomIdent.Location = New System.Drawing.Point(380, 147)
        Me.fraMainAlarmRoomIdent.Name = "fraMainAlarmRoomIdent"
        Me.fraMainAlarmRoomIdent.Size = New System.Drawing.Size(287, 28)
        Me.fraMainAlarmRoomIdent.TabIndex = 42
        'lblMainAlarmRoomIdentD
        Me.lblMainAlarmRoomIdentD.AutoSize = True
        Me.lblMainAlarmRoomIdentD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblMainAlarmRoomIdentD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMainAlarmRoomIdentD.Location = New System.Drawing.Point(45, 8)
        Me.lblMainAlarmRoomIdentD.Name = "lblMainAlarmRoomIdentD"
        Me.lblMainAlarmRoomIdentD.Size = New System.Drawing.Size(160, 13)
        Me.lblMainAlarmRoomIdentD.TabIndex = 27
        Me.lblMainAlarmRoomIdentD.Text = "Hauptalarm nach ROOM·IDENT"
        'chkMainAlarmRoomIdent
        Me.chkMainAlarmRoomIdent.AutoSize = True
        Me.chkMainAlarmRoomIdent.Enabled = False
        Me.chkMainAlarmRoomIdent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkMainAlarmRoomIdent.Location = New System.Drawing.Point(24, 7)
        Me.chkMainAlarmRoomIdent.Name = "chkMainAlarmRoomIdent"
        Me.chkMainAlarmRoomIdent.Size = New System.Drawing.Size(15, 14)
        Me.chkMainAlarmRoomIdent.TabIndex = 26
        Me.chkMainAlarmRoomIdent.UseVisualStyleBackColor = True
        'chkMainAlarmRoomIdentUser
        Me.chkMainAlarmRoomIdentUser.AutoSize = True
        Me.chkMainAlarmRoomIdentUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkMainAlarmRoomIdentUser.Location = New System.Drawing.Point(3, 7)
        Me.chkMainAlarmRoomIdentUser.Name = "chkMainAlarmRoomIdentUser"
        Me.chkMainAlarmRoomIdentUser.Size = New System.Drawing.Size(15, 14)
        Me.chkMainAlarmRoomIdentUser.TabIndex = 28
        Me.chkMainAlarmRoomIdentUser.UseVisualStyleBackColor = True
        'fraAlarmPreLevel
        Me.fraAlarmPreLevel.Controls.Add(Me.numAlarmPreLevelUser)
        Me.fraAlarmPreLevel.Controls.Add(Me.lblAlarmPreLevelD)
        Me.fraAlarmPreLevel.Controls.Add(Me.lblAlarmPreLevel)
        Me.fraAlarmPreLevel.Controls.Add(Me.lblAlarmPreLevelU)
        Me.fraAlarmPreLevel.Location = New System.Drawing.Point(5, 147)
        Me.fraAlarmPreLevel.Name = "fraAlarmPreLevel"
        Me.fraAlarmPreLevel.Size = New System.Drawing.Size(371, 28)
        Me.fraAlarmPreLevel.TabIndex = 41
        'numAlarmPreLevelUser
        Me.numAlarmPreLevelUser.Location = New System.Drawing.Point(275, 4)
        Me.numAlarmPreLevelUser.Maximum = New Decimal(New Integer() {mlngPRE_ALARM_TRESHOLD_MAX, 0, 0, 0})
        Me.numAlarmPreLevelUser.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAlarmPreLevelUser.Name = "numAlarmPreLevelUser"
        Me.numAlarmPreLevelUser.Size = New System.Drawing.Size(75, 20)
        Me.numAlarmPreLevelUser.TabIndex = 15
        Me.numAlarmPreLevelUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAlarmPreLevelUser.Value = New Decimal(New Integer() {mlngPRE_ALARM_TRESHOLD_MAX, 0, 0, 0})
        'lblAlarmPreLevelD
        Me.lblAlarmPreLevelD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevelD.Location = New System.Drawing.Point(21, 8)
        Me.lblAlarmPreLevelD.Name = "lblAlarmPreLevelD"
        Me.lblAlarmPreLevelD.Size = New System.Drawing.Size(133, 13)
        Me.lblAlarmPreLevelD.TabIndex = 12
        Me.lblAlarmPreLevelD.Text = "Voralarmschwelle"
        Me.lblAlarmPreLevelD.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblAlarmPreLevel
        Me.lblAlarmPreLevel.BackColor = System.Drawing.Color.White
        Me.lblAlarmPreLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmPreLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevel.Location = New System.Drawing.Point(160, 5)
        Me.lblAlarmPreLevel.Name = "lblAlarmPreLevel"
        Me.lblAlarmPreLevel.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmPreLevel.TabIndex = 13
        Me.lblAlarmPreLevel.Text = "0"
        Me.lblAlarmPreLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAlarmPreLevelU
        Me.lblAlarmPreLevelU.AutoSize = True
        Me.lblAlarmPreLevelU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmPreLevelU.Location = New System.Drawing.Point(241, 8)
        Me.lblAlarmPreLevelU.Name = "lblAlarmPreLevelU"
        Me.lblAlarmPreLevelU.Size = New System.Drawing.Size(15, 13)
        Me.lblAlarmPreLevelU.TabIndex = 14
        Me.lblAlarmPreLevelU.Text = "%"
        'fraRoomIdent
        Me.fraRoomIdent.Controls.Add(Me.lblRoomIdentD)
        Me.fraRoomIdent.Controls.Add(Me.chkRoomIdent)
        Me.fraRoomIdent.Controls.Add(Me.chkRoomIdentUser)
        Me.fraRoomIdent.Location = New System.Drawing.Point(380, 85)
        Me.fraRoomIdent.Name = "fraRoomIdent"
        Me.fraRoomIdent.Size = New System.Drawing.Size(287, 28)
        Me.fraRoomIdent.TabIndex = 40
        'lblRoomIdentD
        Me.lblRoomIdentD.AutoSize = True
        Me.lblRoomIdentD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblRoomIdentD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRoomIdentD.Location = New System.Drawing.Point(45, 8)
    End Sub

#End Region

End Class
