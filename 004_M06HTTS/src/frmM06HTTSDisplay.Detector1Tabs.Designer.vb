Partial Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.lblGraph01_4.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_4.TabIndex = 13
        Me.lblGraph01_4.Text = "4"
        Me.lblGraph01_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_10.Location = New System.Drawing.Point(3, 14)
        Me.lblGraph01_10.Name = "lblGraph01_10"
        Me.lblGraph01_10.Size = New System.Drawing.Size(63, 13)
        Me.lblGraph01_10.TabIndex = 14
        Me.lblGraph01_10.Text = "10"
        Me.lblGraph01_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_9.Location = New System.Drawing.Point(51, 41)
        Me.lblGraph01_9.Name = "lblGraph01_9"
        Me.lblGraph01_9.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_9.TabIndex = 15
        Me.lblGraph01_9.Text = "9"
        Me.lblGraph01_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_8.Location = New System.Drawing.Point(51, 70)
        Me.lblGraph01_8.Name = "lblGraph01_8"
        Me.lblGraph01_8.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_8.TabIndex = 12
        Me.lblGraph01_8.Text = "8"
        Me.lblGraph01_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_7.Location = New System.Drawing.Point(51, 99)
        Me.lblGraph01_7.Name = "lblGraph01_7"
        Me.lblGraph01_7.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_7.TabIndex = 9
        Me.lblGraph01_7.Text = "7"
        Me.lblGraph01_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_6.Location = New System.Drawing.Point(51, 124)
        Me.lblGraph01_6.Name = "lblGraph01_6"
        Me.lblGraph01_6.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_6.TabIndex = 10
        Me.lblGraph01_6.Text = "6"
        Me.lblGraph01_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_5.Location = New System.Drawing.Point(51, 152)
        Me.lblGraph01_5.Name = "lblGraph01_5"
        Me.lblGraph01_5.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_5.TabIndex = 11
        Me.lblGraph01_5.Text = "5"
        Me.lblGraph01_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_3.Location = New System.Drawing.Point(51, 198)
        Me.lblGraph01_3.Name = "lblGraph01_3"
        Me.lblGraph01_3.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_3.TabIndex = 8
        Me.lblGraph01_3.Text = "3"
        Me.lblGraph01_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_2.Location = New System.Drawing.Point(51, 225)
        Me.lblGraph01_2.Name = "lblGraph01_2"
        Me.lblGraph01_2.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_2.TabIndex = 7
        Me.lblGraph01_2.Text = "2"
        Me.lblGraph01_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_1.Location = New System.Drawing.Point(51, 248)
        Me.lblGraph01_1.Name = "lblGraph01_1"
        Me.lblGraph01_1.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_1.TabIndex = 6
        Me.lblGraph01_1.Text = "1"
        Me.lblGraph01_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph01_0.Location = New System.Drawing.Point(51, 273)
        Me.lblGraph01_0.Name = "lblGraph01_0"
        Me.lblGraph01_0.Size = New System.Drawing.Size(15, 13)
        Me.lblGraph01_0.TabIndex = 5
        Me.lblGraph01_0.Text = "0"
        Me.lblGraph01_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.picGraph01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph01.Location = New System.Drawing.Point(72, 16)
        Me.picGraph01.Name = "picGraph01"
        Me.picGraph01.Size = New System.Drawing.Size(23, 270)
        Me.picGraph01.TabIndex = 0
        Me.picGraph01.TabStop = False
        Me.fraStatus01.Controls.Add(Me.lblLEDSwitchOff01)
        Me.fraStatus01.Controls.Add(Me.picLEDSwitchOff01)
        Me.fraStatus01.Controls.Add(Me.picSwitchOff01)
        Me.fraStatus01.Controls.Add(Me.lblLEDFault01)
        Me.fraStatus01.Controls.Add(Me.lblLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picFault01)
        Me.fraStatus01.Controls.Add(Me.picPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDPower01)
        Me.fraStatus01.Controls.Add(Me.picLEDFault01)
        Me.fraStatus01.Location = New System.Drawing.Point(199, 8)
        Me.fraStatus01.Name = "fraStatus01"
        Me.fraStatus01.Size = New System.Drawing.Size(183, 120)
        Me.fraStatus01.TabIndex = 126
        Me.fraStatus01.TabStop = False
        Me.fraStatus01.Text = "Gerätestatus"
        Me.lblLEDSwitchOff01.AutoSize = True
        Me.lblLEDSwitchOff01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDSwitchOff01.Location = New System.Drawing.Point(107, 93)
        Me.lblLEDSwitchOff01.Name = "lblLEDSwitchOff01"
        Me.lblLEDSwitchOff01.Size = New System.Drawing.Size(66, 13)
        Me.lblLEDSwitchOff01.TabIndex = 27
        Me.lblLEDSwitchOff01.Text = "Abschaltung"
        Me.picLEDSwitchOff01.BackColor = System.Drawing.Color.White
        Me.picLEDSwitchOff01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDSwitchOff01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDSwitchOff01.Location = New System.Drawing.Point(75, 95)
        Me.picLEDSwitchOff01.Name = "picLEDSwitchOff01"
        Me.picLEDSwitchOff01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDSwitchOff01.TabIndex = 26
        Me.picLEDSwitchOff01.TabStop = False
        Me.picSwitchOff01.Image = My.Resources.Resources.SwitchOpen
        Me.picSwitchOff01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picSwitchOff01.Location = New System.Drawing.Point(33, 83)
        Me.picSwitchOff01.Name = "picSwitchOff01"
        Me.picSwitchOff01.Size = New System.Drawing.Size(32, 32)
        Me.picSwitchOff01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSwitchOff01.TabIndex = 25
        Me.picSwitchOff01.TabStop = False
        Me.lblLEDFault01.AutoSize = True
        Me.lblLEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault01.Location = New System.Drawing.Point(107, 61)
        Me.lblLEDFault01.Name = "lblLEDFault01"
        Me.lblLEDFault01.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault01.TabIndex = 24
        Me.lblLEDFault01.Text = "Störung"
        Me.lblLEDPower01.AutoSize = True
        Me.lblLEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower01.Location = New System.Drawing.Point(107, 27)
        Me.lblLEDPower01.Name = "lblLEDPower01"
        Me.lblLEDPower01.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower01.TabIndex = 22
        Me.lblLEDPower01.Text = "Betrieb"
        Me.picFault01.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault01.Location = New System.Drawing.Point(33, 51)
        Me.picFault01.Name = "picFault01"
        Me.picFault01.Size = New System.Drawing.Size(32, 32)
        Me.picFault01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault01.TabIndex = 20
        Me.picFault01.TabStop = False
        Me.picPower01.Image = My.Resources.Resources.PicPower
        Me.picPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower01.Location = New System.Drawing.Point(35, 20)
        Me.picPower01.Name = "picPower01"
        Me.picPower01.Size = New System.Drawing.Size(27, 27)
        Me.picPower01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPower01.TabIndex = 19
        Me.picPower01.TabStop = False
        Me.picLEDPower01.BackColor = System.Drawing.Color.White
        Me.picLEDPower01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDPower01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDPower01.Location = New System.Drawing.Point(75, 28)
        Me.picLEDPower01.Name = "picLEDPower01"
        Me.picLEDPower01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDPower01.TabIndex = 16
        Me.picLEDPower01.TabStop = False
        Me.picLEDFault01.BackColor = System.Drawing.Color.White
        Me.picLEDFault01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDFault01.Location = New System.Drawing.Point(75, 62)
        Me.picLEDFault01.Name = "picLEDFault01"
        Me.picLEDFault01.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault01.TabIndex = 17
        Me.picLEDFault01.TabStop = False
        Me.fraAirFlow01.Controls.Add(Me.lblAirFlow01)
        Me.fraAirFlow01.Controls.Add(Me.fraGauge01)
        Me.fraAirFlow01.Location = New System.Drawing.Point(388, 8)
        Me.fraAirFlow01.Name = "fraAirFlow01"
        Me.fraAirFlow01.Size = New System.Drawing.Size(142, 364)
        Me.fraAirFlow01.TabIndex = 123
        Me.fraAirFlow01.TabStop = False
        Me.fraAirFlow01.Text = "Luftstrom"
        Me.lblAirFlow01.BackColor = System.Drawing.Color.White
        Me.lblAirFlow01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow01.Location = New System.Drawing.Point(29, 331)
        Me.lblAirFlow01.Name = "lblAirFlow01"
        Me.lblAirFlow01.Size = New System.Drawing.Size(87, 18)
        Me.lblAirFlow01.TabIndex = 9
        Me.lblAirFlow01.Text = "0"
        Me.lblAirFlow01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.fraGauge01.Controls.Add(Me.lblGauge01_2)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_1)
        Me.fraGauge01.Controls.Add(Me.lblGauge01_0)
        Me.fraGauge01.Controls.Add(Me.picGauge01)
        Me.fraGauge01.Location = New System.Drawing.Point(28, 19)
        Me.fraGauge01.Name = "fraGauge01"
        Me.fraGauge01.Size = New System.Drawing.Size(99, 304)
        Me.fraGauge01.TabIndex = 0
        Me.lblGauge01_2.AutoSize = True
        Me.lblGauge01_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_2.Location = New System.Drawing.Point(45, 64)
        Me.lblGauge01_2.Name = "lblGauge01_2"
        Me.lblGauge01_2.Size = New System.Drawing.Size(30, 13)
        Me.lblGauge01_2.TabIndex = 9
        Me.lblGauge01_2.Text = "Max."
        Me.lblGauge01_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_1.Location = New System.Drawing.Point(45, 147)
        Me.lblGauge01_1.Name = "lblGauge01_1"
        Me.lblGauge01_1.Size = New System.Drawing.Size(51, 30)
        Me.lblGauge01_1.TabIndex = 8
        Me.lblGauge01_1.Text = "Soll"
        Me.lblGauge01_0.AutoSize = True
        Me.lblGauge01_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGauge01_0.Location = New System.Drawing.Point(45, 225)
        Me.lblGauge01_0.Name = "lblGauge01_0"
        Me.lblGauge01_0.Size = New System.Drawing.Size(27, 13)
        Me.lblGauge01_0.TabIndex = 7
        Me.lblGauge01_0.Text = "Min."
        Me.picGauge01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGauge01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGauge01.Location = New System.Drawing.Point(16, 16)
        Me.picGauge01.Name = "picGauge01"
        Me.picGauge01.Size = New System.Drawing.Size(23, 270)
        Me.picGauge01.TabIndex = 0
        Me.picGauge01.TabStop = False
        Me.fraDetectorState01.Controls.Add(Me.fraGraph02)
        Me.fraDetectorState01.Controls.Add(Me.lblDetectorState01)
        Me.fraDetectorState01.Location = New System.Drawing.Point(536, 8)
        Me.fraDetectorState01.Name = "fraDetectorState01"
        Me.fraDetectorState01.Size = New System.Drawing.Size(142, 364)
        Me.fraDetectorState01.TabIndex = 45
        Me.fraDetectorState01.TabStop = False
        Me.fraDetectorState01.Text = "Detektorzustand"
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
        Me.lblGraph02_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_4.Location = New System.Drawing.Point(18, 180)
        Me.lblGraph02_4.Name = "lblGraph02_4"
        Me.lblGraph02_4.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_4.TabIndex = 13
        Me.lblGraph02_4.Text = "4"
        Me.lblGraph02_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_10.Location = New System.Drawing.Point(6, 14)
        Me.lblGraph02_10.Name = "lblGraph02_10"
        Me.lblGraph02_10.Size = New System.Drawing.Size(47, 13)
        Me.lblGraph02_10.TabIndex = 14
        Me.lblGraph02_10.Text = "10"
        Me.lblGraph02_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_9.Location = New System.Drawing.Point(18, 41)
        Me.lblGraph02_9.Name = "lblGraph02_9"
        Me.lblGraph02_9.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_9.TabIndex = 15
        Me.lblGraph02_9.Text = "9"
        Me.lblGraph02_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_8.Location = New System.Drawing.Point(18, 70)
        Me.lblGraph02_8.Name = "lblGraph02_8"
        Me.lblGraph02_8.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_8.TabIndex = 12
        Me.lblGraph02_8.Text = "8"
        Me.lblGraph02_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_7.Location = New System.Drawing.Point(18, 99)
        Me.lblGraph02_7.Name = "lblGraph02_7"
        Me.lblGraph02_7.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_7.TabIndex = 9
        Me.lblGraph02_7.Text = "7"
        Me.lblGraph02_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_6.Location = New System.Drawing.Point(18, 124)
        Me.lblGraph02_6.Name = "lblGraph02_6"
        Me.lblGraph02_6.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_6.TabIndex = 10
        Me.lblGraph02_6.Text = "6"
        Me.lblGraph02_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_5.Location = New System.Drawing.Point(18, 152)
        Me.lblGraph02_5.Name = "lblGraph02_5"
        Me.lblGraph02_5.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_5.TabIndex = 11
        Me.lblGraph02_5.Text = "5"
        Me.lblGraph02_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_3.Location = New System.Drawing.Point(18, 198)
        Me.lblGraph02_3.Name = "lblGraph02_3"
        Me.lblGraph02_3.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_3.TabIndex = 8
        Me.lblGraph02_3.Text = "3"
        Me.lblGraph02_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_2.Location = New System.Drawing.Point(18, 225)
        Me.lblGraph02_2.Name = "lblGraph02_2"
        Me.lblGraph02_2.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_2.TabIndex = 7
        Me.lblGraph02_2.Text = "2"
        Me.lblGraph02_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_1.Location = New System.Drawing.Point(18, 248)
        Me.lblGraph02_1.Name = "lblGraph02_1"
        Me.lblGraph02_1.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_1.TabIndex = 6
        Me.lblGraph02_1.Text = "1"
        Me.lblGraph02_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGraph02_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph02_0.Location = New System.Drawing.Point(18, 273)
        Me.lblGraph02_0.Name = "lblGraph02_0"
        Me.lblGraph02_0.Size = New System.Drawing.Size(35, 13)
        Me.lblGraph02_0.TabIndex = 5
        Me.lblGraph02_0.Text = "0"
        Me.lblGraph02_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.picGraph02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph02.Location = New System.Drawing.Point(59, 16)
        Me.picGraph02.Name = "picGraph02"
        Me.picGraph02.Size = New System.Drawing.Size(23, 270)
        Me.picGraph02.TabIndex = 0
        Me.picGraph02.TabStop = False
        Me.lblDetectorState01.BackColor = System.Drawing.Color.White
        Me.lblDetectorState01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDetectorState01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDetectorState01.Location = New System.Drawing.Point(29, 331)
        Me.lblDetectorState01.Name = "lblDetectorState01"
        Me.lblDetectorState01.Size = New System.Drawing.Size(87, 18)
        Me.lblDetectorState01.TabIndex = 9
        Me.lblDetectorState01.Text = "0"
        Me.lblDetectorState01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabPage2.Controls.Add(Me.fraSoftwareMainbord01)
        Me.TabPage2.Controls.Add(Me.fraDetector01)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.fraSoftwareMainbord01.Controls.Add(Me.lblSoftwareMainboardD01)
        Me.fraSoftwareMainbord01.Controls.Add(Me.lblSoftwareMainboard01)
        Me.fraSoftwareMainbord01.Location = New System.Drawing.Point(8, 326)
        Me.fraSoftwareMainbord01.Name = "fraSoftwareMainbord01"
        Me.fraSoftwareMainbord01.Size = New System.Drawing.Size(671, 46)
        Me.fraSoftwareMainbord01.TabIndex = 134
        Me.fraSoftwareMainbord01.TabStop = False
        Me.lblSoftwareMainboardD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboardD01.Location = New System.Drawing.Point(192, 19)
        Me.lblSoftwareMainboardD01.Name = "lblSoftwareMainboardD01"
        Me.lblSoftwareMainboardD01.Size = New System.Drawing.Size(347, 13)
        Me.lblSoftwareMainboardD01.TabIndex = 61
        Me.lblSoftwareMainboardD01.Text = "Grundplatine Softwarenummer"
        Me.lblSoftwareMainboardD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSoftwareMainboard01.BackColor = System.Drawing.Color.White
        Me.lblSoftwareMainboard01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareMainboard01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboard01.Location = New System.Drawing.Point(545, 16)
        Me.lblSoftwareMainboard01.Name = "lblSoftwareMainboard01"
        Me.lblSoftwareMainboard01.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareMainboard01.TabIndex = 60
        Me.lblSoftwareMainboard01.Text = "0"
        Me.lblSoftwareMainboard01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.fraDetector01.Controls.Add(Me.lblSerialDetectorD01)
        Me.fraDetector01.Controls.Add(Me.lblSoftwareDetectorD01)
        Me.fraDetector01.Controls.Add(Me.lblSoftwareDetector01)
        Me.fraDetector01.Controls.Add(Me.lblSerialDetector01)
        Me.fraDetector01.Controls.Add(Me.lblConnector01)
        Me.fraDetector01.Controls.Add(Me.lblDiagnosticLED01)
        Me.fraDetector01.Controls.Add(Me.lblAirflowInit01)
        Me.fraDetector01.Controls.Add(Me.PictureBox1)
        Me.fraDetector01.Controls.Add(Me.Label10)
        Me.fraDetector01.Controls.Add(Me.lblSensitivityD01)
        Me.fraDetector01.Controls.Add(Me.Label9)
        Me.fraDetector01.Controls.Add(Me.lblSensitivity01)
        Me.fraDetector01.Controls.Add(Me.Label8)
        Me.fraDetector01.Controls.Add(Me.Label7)
        Me.fraDetector01.Controls.Add(Me.lblAlarmDelayD01)
        Me.fraDetector01.Controls.Add(Me.Label6)
        Me.fraDetector01.Controls.Add(Me.lblAlarmDelay01)
        Me.fraDetector01.Controls.Add(Me.Label5)
        Me.fraDetector01.Controls.Add(Me.Label4)
        Me.fraDetector01.Controls.Add(Me.lblAirflowThreshold01)
        Me.fraDetector01.Controls.Add(Me.Label3)
        Me.fraDetector01.Controls.Add(Me.lblAirflowThresholdD01)
        Me.fraDetector01.Controls.Add(Me.Label2)
        Me.fraDetector01.Controls.Add(Me.lblFaultDelay01)
        Me.fraDetector01.Controls.Add(Me.Label1)
        Me.fraDetector01.Controls.Add(Me.lblFaultDelayD01)
        Me.fraDetector01.Controls.Add(Me.picDIL_9_01)
        Me.fraDetector01.Controls.Add(Me.picDIL_8_01)
        Me.fraDetector01.Controls.Add(Me.chkFaultLatch01)
        Me.fraDetector01.Controls.Add(Me.picDIL_7_01)
        Me.fraDetector01.Controls.Add(Me.lblFaultLatchD01)
        Me.fraDetector01.Controls.Add(Me.picDIL_6_01)
        Me.fraDetector01.Controls.Add(Me.chkLogicSens01)
        Me.fraDetector01.Controls.Add(Me.picDIL_5_01)
        Me.fraDetector01.Controls.Add(Me.lblLogicSensD01)
        Me.fraDetector01.Controls.Add(Me.picDIL_4_01)
        Me.fraDetector01.Controls.Add(Me.picDIL_0_01)
        Me.fraDetector01.Controls.Add(Me.picDIL_3_01)
        Me.fraDetector01.Controls.Add(Me.picDIL_On)
        Me.fraDetector01.Controls.Add(Me.picDIL_2_01)
        Me.fraDetector01.Controls.Add(Me.picDIL_Off)
        Me.fraDetector01.Controls.Add(Me.picDIL_1_01)
        Me.fraDetector01.Controls.Add(Me.PictureBox2)
        Me.fraDetector01.Controls.Add(Me.PictureBox3)
        Me.fraDetector01.Controls.Add(Me.PictureBox10)
        Me.fraDetector01.Controls.Add(Me.PictureBox9)
        Me.fraDetector01.Controls.Add(Me.PictureBox8)
        Me.fraDetector01.Controls.Add(Me.PictureBox7)
        Me.fraDetector01.Controls.Add(Me.PictureBox6)
        Me.fraDetector01.Controls.Add(Me.PictureBox5)
        Me.fraDetector01.Controls.Add(Me.PictureBox4)
        Me.fraDetector01.Location = New System.Drawing.Point(8, 8)
        Me.fraDetector01.Name = "fraDetector01"
        Me.fraDetector01.Size = New System.Drawing.Size(671, 316)
        Me.fraDetector01.TabIndex = 85
        Me.fraDetector01.TabStop = False
        Me.fraDetector01.Text = "Detektormodul"
        Me.lblSerialDetectorD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetectorD01.Location = New System.Drawing.Point(390, 289)
        Me.lblSerialDetectorD01.Name = "lblSerialDetectorD01"
        Me.lblSerialDetectorD01.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDetectorD01.TabIndex = 85
        Me.lblSerialDetectorD01.Text = "Seriennummer"
        Me.lblSerialDetectorD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSoftwareDetectorD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetectorD01.Location = New System.Drawing.Point(394, 264)
        Me.lblSoftwareDetectorD01.Name = "lblSoftwareDetectorD01"
        Me.lblSoftwareDetectorD01.Size = New System.Drawing.Size(145, 13)
        Me.lblSoftwareDetectorD01.TabIndex = 59
        Me.lblSoftwareDetectorD01.Text = "Software-Nummer"
        Me.lblSoftwareDetectorD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSoftwareDetector01.BackColor = System.Drawing.Color.White
        Me.lblSoftwareDetector01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareDetector01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetector01.Location = New System.Drawing.Point(545, 261)
        Me.lblSoftwareDetector01.Name = "lblSoftwareDetector01"
        Me.lblSoftwareDetector01.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareDetector01.TabIndex = 58
        Me.lblSoftwareDetector01.Text = "0"
        Me.lblSoftwareDetector01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSerialDetector01.BackColor = System.Drawing.Color.White
        Me.lblSerialDetector01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDetector01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetector01.Location = New System.Drawing.Point(545, 287)
        Me.lblSerialDetector01.Name = "lblSerialDetector01"
        Me.lblSerialDetector01.Size = New System.Drawing.Size(75, 18)
        Me.lblSerialDetector01.TabIndex = 84
        Me.lblSerialDetector01.Text = "0"
        Me.lblSerialDetector01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConnector01.Location = New System.Drawing.Point(64, 157)
        Me.lblConnector01.Name = "lblConnector01"
        Me.lblConnector01.Size = New System.Drawing.Size(153, 13)
        Me.lblConnector01.TabIndex = 57
        Me.lblConnector01.Text = "Elektr. Anschluss"
        Me.lblConnector01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiagnosticLED01.Location = New System.Drawing.Point(61, 102)
        Me.lblDiagnosticLED01.Name = "lblDiagnosticLED01"
        Me.lblDiagnosticLED01.Size = New System.Drawing.Size(156, 13)
        Me.lblDiagnosticLED01.TabIndex = 56
        Me.lblDiagnosticLED01.Text = "Diagnose-LED"
        Me.lblDiagnosticLED01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAirflowInit01.Location = New System.Drawing.Point(61, 87)
        Me.lblAirflowInit01.Name = "lblAirflowInit01"
        Me.lblAirflowInit01.Size = New System.Drawing.Size(156, 13)
        Me.lblAirflowInit01.TabIndex = 55
        Me.lblAirflowInit01.Text = "Taster Luftstrom-Init"
        Me.lblAirflowInit01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PictureBox1.Image = My.Resources.Resources.Detector
        Me.PictureBox1.Location = New System.Drawing.Point(38, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 261)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(317, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "0"
        Me.lblSensitivityD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD01.Location = New System.Drawing.Point(375, 48)
        Me.lblSensitivityD01.Name = "lblSensitivityD01"
        Me.lblSensitivityD01.Size = New System.Drawing.Size(164, 13)
        Me.lblSensitivityD01.TabIndex = 3
        Me.lblSensitivityD01.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(317, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "9"
        Me.lblSensitivity01.BackColor = System.Drawing.Color.White
        Me.lblSensitivity01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity01.Location = New System.Drawing.Point(545, 45)
        Me.lblSensitivity01.Name = "lblSensitivity01"
        Me.lblSensitivity01.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity01.TabIndex = 4
        Me.lblSensitivity01.Text = "0,000"
        Me.lblSensitivity01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(317, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "8"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "7"
        Me.lblAlarmDelayD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD01.Location = New System.Drawing.Point(375, 87)
        Me.lblAlarmDelayD01.Name = "lblAlarmDelayD01"
        Me.lblAlarmDelayD01.Size = New System.Drawing.Size(164, 13)
        Me.lblAlarmDelayD01.TabIndex = 7
        Me.lblAlarmDelayD01.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(317, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "6"
        Me.lblAlarmDelay01.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay01.Location = New System.Drawing.Point(545, 84)
        Me.lblAlarmDelay01.Name = "lblAlarmDelay01"
        Me.lblAlarmDelay01.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay01.TabIndex = 8
        Me.lblAlarmDelay01.Text = "0"
        Me.lblAlarmDelay01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(317, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "5"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(317, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "4"
        Me.lblAirflowThreshold01.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold01.Location = New System.Drawing.Point(545, 124)
        Me.lblAirflowThreshold01.Name = "lblAirflowThreshold01"
        Me.lblAirflowThreshold01.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold01.TabIndex = 15
        Me.lblAirflowThreshold01.Text = "0"
        Me.lblAirflowThreshold01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(317, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "3"
        Me.lblAirflowThresholdD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD01.Location = New System.Drawing.Point(375, 127)
        Me.lblAirflowThresholdD01.Name = "lblAirflowThresholdD01"
        Me.lblAirflowThresholdD01.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD01.TabIndex = 14
        Me.lblAirflowThresholdD01.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(317, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "2"
        Me.lblFaultDelay01.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay01.Location = New System.Drawing.Point(545, 164)
        Me.lblFaultDelay01.Name = "lblFaultDelay01"
        Me.lblFaultDelay01.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay01.TabIndex = 23
        Me.lblFaultDelay01.Text = "0"
        Me.lblFaultDelay01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(317, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "1"
        Me.lblFaultDelayD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD01.Location = New System.Drawing.Point(375, 157)
        Me.lblFaultDelayD01.Name = "lblFaultDelayD01"
        Me.lblFaultDelayD01.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD01.TabIndex = 22
        Me.lblFaultDelayD01.Text = "Störungsverzögerung"
        Me.lblFaultDelayD01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.picDIL_9_01.Location = New System.Drawing.Point(336, 217)
        Me.picDIL_9_01.Name = "picDIL_9_01"
        Me.picDIL_9_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_9_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_9_01.TabIndex = 42
        Me.picDIL_9_01.TabStop = False
        Me.picDIL_8_01.Location = New System.Drawing.Point(336, 197)
        Me.picDIL_8_01.Name = "picDIL_8_01"
        Me.picDIL_8_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_8_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_8_01.TabIndex = 41
        Me.picDIL_8_01.TabStop = False
        Me.chkFaultLatch01.AutoSize = True
        Me.chkFaultLatch01.Enabled = False
        Me.chkFaultLatch01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch01.Location = New System.Drawing.Point(574, 197)
        Me.chkFaultLatch01.Name = "chkFaultLatch01"
        Me.chkFaultLatch01.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch01.TabIndex = 27
        Me.chkFaultLatch01.UseVisualStyleBackColor = True
        Me.picDIL_7_01.Location = New System.Drawing.Point(336, 177)
        Me.picDIL_7_01.Name = "picDIL_7_01"
        Me.picDIL_7_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_7_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_7_01.TabIndex = 40
        Me.picDIL_7_01.TabStop = False
        Me.lblFaultLatchD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD01.Location = New System.Drawing.Point(371, 197)
        Me.lblFaultLatchD01.Name = "lblFaultLatchD01"
        Me.lblFaultLatchD01.Size = New System.Drawing.Size(168, 13)
        Me.lblFaultLatchD01.TabIndex = 28
        Me.lblFaultLatchD01.Text = "Störungsanzeige speichernd"
        Me.lblFaultLatchD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.picDIL_6_01.Location = New System.Drawing.Point(336, 157)
        Me.picDIL_6_01.Name = "picDIL_6_01"
        Me.picDIL_6_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_6_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_6_01.TabIndex = 39
        Me.picDIL_6_01.TabStop = False
        Me.chkLogicSens01.AutoSize = True
        Me.chkLogicSens01.Enabled = False
        Me.chkLogicSens01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens01.Location = New System.Drawing.Point(574, 217)
        Me.chkLogicSens01.Name = "chkLogicSens01"
        Me.chkLogicSens01.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens01.TabIndex = 29
        Me.chkLogicSens01.UseVisualStyleBackColor = True
        Me.picDIL_5_01.Location = New System.Drawing.Point(336, 137)
        Me.picDIL_5_01.Name = "picDIL_5_01"
        Me.picDIL_5_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_5_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_5_01.TabIndex = 38
        Me.picDIL_5_01.TabStop = False
        Me.lblLogicSensD01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD01.Location = New System.Drawing.Point(388, 217)
        Me.lblLogicSensD01.Name = "lblLogicSensD01"
        Me.lblLogicSensD01.Size = New System.Drawing.Size(151, 13)
        Me.lblLogicSensD01.TabIndex = 30
        Me.lblLogicSensD01.Text = "LOGIC·SENS"
        Me.lblLogicSensD01.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.picDIL_4_01.Location = New System.Drawing.Point(336, 117)
        Me.picDIL_4_01.Name = "picDIL_4_01"
        Me.picDIL_4_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_4_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_4_01.TabIndex = 37
        Me.picDIL_4_01.TabStop = False
        Me.picDIL_0_01.Location = New System.Drawing.Point(336, 37)
        Me.picDIL_0_01.Name = "picDIL_0_01"
        Me.picDIL_0_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_0_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_0_01.TabIndex = 31
        Me.picDIL_0_01.TabStop = False
        Me.picDIL_3_01.Location = New System.Drawing.Point(336, 97)
        Me.picDIL_3_01.Name = "picDIL_3_01"
        Me.picDIL_3_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_3_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_3_01.TabIndex = 36
        Me.picDIL_3_01.TabStop = False
        Me.picDIL_On.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_On.Image = My.Resources.Resources.DIL_On2
        Me.picDIL_On.Location = New System.Drawing.Point(336, 289)
        Me.picDIL_On.Name = "picDIL_On"
        Me.picDIL_On.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_On.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_On.TabIndex = 32
        Me.picDIL_On.TabStop = False
        Me.picDIL_2_01.Location = New System.Drawing.Point(336, 77)
        Me.picDIL_2_01.Name = "picDIL_2_01"
        Me.picDIL_2_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_2_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_2_01.TabIndex = 35
        Me.picDIL_2_01.TabStop = False
        Me.picDIL_Off.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDIL_Off.Image = My.Resources.Resources.DIL_Off2
        Me.picDIL_Off.Location = New System.Drawing.Point(336, 264)
        Me.picDIL_Off.Name = "picDIL_Off"
        Me.picDIL_Off.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_Off.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDIL_Off.TabIndex = 33
        Me.picDIL_Off.TabStop = False
        Me.picDIL_1_01.Location = New System.Drawing.Point(336, 57)
        Me.picDIL_1_01.Name = "picDIL_1_01"
        Me.picDIL_1_01.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_1_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_1_01.TabIndex = 34
        Me.picDIL_1_01.TabStop = False
        Me.PictureBox2.Image = My.Resources.Resources.Rectangle
        Me.PictureBox2.Location = New System.Drawing.Point(311, 27)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(58, 213)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 60
        Me.PictureBox2.TabStop = False
        Me.PictureBox3.Image = My.Resources.Resources.LineDetector
        Me.PictureBox3.Location = New System.Drawing.Point(263, 26)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(49, 215)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 61
        Me.PictureBox3.TabStop = False
        Me.PictureBox10.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox10.Location = New System.Drawing.Point(371, 232)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 68
        Me.PictureBox10.TabStop = False
        Me.PictureBox9.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox9.Location = New System.Drawing.Point(371, 212)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 67
        Me.PictureBox9.TabStop = False
        Me.PictureBox8.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox8.Location = New System.Drawing.Point(371, 191)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 66
        Me.PictureBox8.TabStop = False
        Me.PictureBox7.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox7.Location = New System.Drawing.Point(371, 151)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 65
        Me.PictureBox7.TabStop = False
        Me.PictureBox6.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox6.Location = New System.Drawing.Point(371, 112)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 64
        Me.PictureBox6.TabStop = False
        Me.PictureBox5.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox5.Location = New System.Drawing.Point(371, 71)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 63
        Me.PictureBox5.TabStop = False
        Me.PictureBox4.Image = My.Resources.Resources.LineHorizontal
        Me.PictureBox4.Location = New System.Drawing.Point(371, 34)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 62
        Me.PictureBox4.TabStop = False
        Me.TabPage3.Controls.Add(Me.fraStatus02)
        Me.TabPage3.Controls.Add(Me.fraRelays02)
        Me.TabPage3.Controls.Add(Me.fraResetAlarm02)
        Me.TabPage3.Controls.Add(Me.fraTemperature02)
        Me.TabPage3.Controls.Add(Me.fraAirFlow02)
        Me.TabPage3.Controls.Add(Me.fraSmokelevel02)
        Me.TabPage3.Controls.Add(Me.fraDetectorState02)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(686, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.fraStatus02.Controls.Add(Me.lblLEDSwitchOff02)
        Me.fraStatus02.Controls.Add(Me.picLEDSwitchOff02)
        Me.fraStatus02.Controls.Add(Me.picSwitchOff02)
        Me.fraStatus02.Controls.Add(Me.lblLEDFault02)
        Me.fraStatus02.Controls.Add(Me.lblLEDPower02)
        Me.fraStatus02.Controls.Add(Me.picFault02)
        Me.fraStatus02.Controls.Add(Me.picPower02)
        Me.fraStatus02.Controls.Add(Me.picLEDPower02)
        Me.fraStatus02.Controls.Add(Me.picLEDFault02)
        Me.fraStatus02.Location = New System.Drawing.Point(199, 8)
        Me.fraStatus02.Name = "fraStatus02"
        Me.fraStatus02.Size = New System.Drawing.Size(183, 120)
        Me.fraStatus02.TabIndex = 133
        Me.fraStatus02.TabStop = False
        Me.fraStatus02.Text = "Gerätestatus"
        Me.lblLEDSwitchOff02.AutoSize = True
        Me.lblLEDSwitchOff02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDSwitchOff02.Location = New System.Drawing.Point(107, 93)
        Me.lblLEDSwitchOff02.Name = "lblLEDSwitchOff02"
        Me.lblLEDSwitchOff02.Size = New System.Drawing.Size(66, 13)
        Me.lblLEDSwitchOff02.TabIndex = 27
        Me.lblLEDSwitchOff02.Text = "Abschaltung"
        Me.picLEDSwitchOff02.BackColor = System.Drawing.Color.White
        Me.picLEDSwitchOff02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDSwitchOff02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDSwitchOff02.Location = New System.Drawing.Point(75, 95)
        Me.picLEDSwitchOff02.Name = "picLEDSwitchOff02"
        Me.picLEDSwitchOff02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDSwitchOff02.TabIndex = 26
        Me.picLEDSwitchOff02.TabStop = False
        Me.picSwitchOff02.Image = My.Resources.Resources.SwitchOpen
        Me.picSwitchOff02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picSwitchOff02.Location = New System.Drawing.Point(33, 83)
        Me.picSwitchOff02.Name = "picSwitchOff02"
        Me.picSwitchOff02.Size = New System.Drawing.Size(32, 32)
        Me.picSwitchOff02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSwitchOff02.TabIndex = 25
        Me.picSwitchOff02.TabStop = False
        Me.lblLEDFault02.AutoSize = True
        Me.lblLEDFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDFault02.Location = New System.Drawing.Point(107, 61)
        Me.lblLEDFault02.Name = "lblLEDFault02"
        Me.lblLEDFault02.Size = New System.Drawing.Size(44, 13)
        Me.lblLEDFault02.TabIndex = 24
        Me.lblLEDFault02.Text = "Störung"
        Me.lblLEDPower02.AutoSize = True
        Me.lblLEDPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLEDPower02.Location = New System.Drawing.Point(107, 27)
        Me.lblLEDPower02.Name = "lblLEDPower02"
        Me.lblLEDPower02.Size = New System.Drawing.Size(40, 13)
        Me.lblLEDPower02.TabIndex = 22
        Me.lblLEDPower02.Text = "Betrieb"
        Me.picFault02.Image = My.Resources.Resources.Symbol_Stoerung
        Me.picFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFault02.Location = New System.Drawing.Point(33, 51)
        Me.picFault02.Name = "picFault02"
        Me.picFault02.Size = New System.Drawing.Size(32, 32)
        Me.picFault02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFault02.TabIndex = 20
        Me.picFault02.TabStop = False
        Me.picPower02.Image = My.Resources.Resources.PicPower
        Me.picPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPower02.Location = New System.Drawing.Point(35, 20)
        Me.picPower02.Name = "picPower02"
        Me.picPower02.Size = New System.Drawing.Size(27, 27)
        Me.picPower02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPower02.TabIndex = 19
        Me.picPower02.TabStop = False
        Me.picLEDPower02.BackColor = System.Drawing.Color.White
        Me.picLEDPower02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDPower02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDPower02.Location = New System.Drawing.Point(75, 28)
        Me.picLEDPower02.Name = "picLEDPower02"
        Me.picLEDPower02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDPower02.TabIndex = 16
        Me.picLEDPower02.TabStop = False
        Me.picLEDFault02.BackColor = System.Drawing.Color.White
        Me.picLEDFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLEDFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLEDFault02.Location = New System.Drawing.Point(75, 62)
        Me.picLEDFault02.Name = "picLEDFault02"
        Me.picLEDFault02.Size = New System.Drawing.Size(26, 10)
        Me.picLEDFault02.TabIndex = 17
        Me.picLEDFault02.TabStop = False
        Me.fraRelays02.Controls.Add(Me.lblRelayAlarmPre02)
        Me.fraRelays02.Controls.Add(Me.lblRelayAlarmInfo02)
        Me.fraRelays02.Controls.Add(Me.lblRelayAlarmMain02)
        Me.fraRelays02.Controls.Add(Me.lblRelayFault02)
        Me.fraRelays02.Location = New System.Drawing.Point(199, 132)
        Me.fraRelays02.Name = "fraRelays02"
        Me.fraRelays02.Size = New System.Drawing.Size(183, 125)
        Me.fraRelays02.TabIndex = 132
        Me.fraRelays02.TabStop = False
        Me.fraRelays02.Text = "Relaiszustände"
        Me.lblRelayAlarmPre02.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmPre02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmPre02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmPre02.Location = New System.Drawing.Point(49, 45)
        Me.lblRelayAlarmPre02.Name = "lblRelayAlarmPre02"
        Me.lblRelayAlarmPre02.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmPre02.TabIndex = 24
        Me.lblRelayAlarmPre02.Text = "Voralarm"
        Me.lblRelayAlarmPre02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRelayAlarmInfo02.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmInfo02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmInfo02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmInfo02.Location = New System.Drawing.Point(49, 70)
        Me.lblRelayAlarmInfo02.Name = "lblRelayAlarmInfo02"
        Me.lblRelayAlarmInfo02.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmInfo02.TabIndex = 23
        Me.lblRelayAlarmInfo02.Text = "Infoalarm"
        Me.lblRelayAlarmInfo02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRelayAlarmMain02.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMain02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMain02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMain02.Location = New System.Drawing.Point(49, 20)
        Me.lblRelayAlarmMain02.Name = "lblRelayAlarmMain02"
        Me.lblRelayAlarmMain02.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMain02.TabIndex = 19
        Me.lblRelayAlarmMain02.Text = "Hauptalarm"
        Me.lblRelayAlarmMain02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRelayFault02.BackColor = System.Drawing.Color.White
        Me.lblRelayFault02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFault02.Location = New System.Drawing.Point(49, 95)
        Me.lblRelayFault02.Name = "lblRelayFault02"
        Me.lblRelayFault02.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFault02.TabIndex = 22
        Me.lblRelayFault02.Text = "Störung"
        Me.lblRelayFault02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.fraResetAlarm02.Controls.Add(Me.btnResetAlarm02)
        Me.fraResetAlarm02.Location = New System.Drawing.Point(199, 261)
        Me.fraResetAlarm02.Name = "fraResetAlarm02"
        Me.fraResetAlarm02.Size = New System.Drawing.Size(183, 54)
        Me.fraResetAlarm02.TabIndex = 131
        Me.fraResetAlarm02.TabStop = False
        Me.fraResetAlarm02.Text = "Alarm und Störung"
        Me.btnResetAlarm02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarm02.Location = New System.Drawing.Point(43, 18)
        Me.btnResetAlarm02.Name = "btnResetAlarm02"
        Me.btnResetAlarm02.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarm02.TabIndex = 31
        Me.btnResetAlarm02.Text = "Rückstellen"
        Me.btnResetAlarm02.UseVisualStyleBackColor = True
        Me.fraTemperature02.Controls.Add(Me.lblTemperature02)
        Me.fraTemperature02.Location = New System.Drawing.Point(199, 319)
        Me.fraTemperature02.Name = "fraTemperature02"
        Me.fraTemperature02.Size = New System.Drawing.Size(183, 53)
        Me.fraTemperature02.TabIndex = 130
        Me.fraTemperature02.TabStop = False
        Me.fraTemperature02.Text = "Luftstrom-Temperatur"
        Me.lblTemperature02.BackColor = System.Drawing.Color.White
        Me.lblTemperature02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperature02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperature02.Location = New System.Drawing.Point(49, 20)
        Me.lblTemperature02.Name = "lblTemperature02"
        Me.lblTemperature02.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperature02.TabIndex = 13
        Me.lblTemperature02.Text = "0,0 °C"
        Me.lblTemperature02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.fraAirFlow02.Controls.Add(Me.lblAirFlow02)
        Me.fraAirFlow02.Controls.Add(Me.fraGauge02)
        Me.fraAirFlow02.Location = New System.Drawing.Point(388, 8)
        Me.fraAirFlow02.Name = "fraAirFlow02"
        Me.fraAirFlow02.Size = New System.Drawing.Size(142, 364)
        Me.fraAirFlow02.TabIndex = 125
        Me.fraAirFlow02.TabStop = False
        Me.fraAirFlow02.Text = "Luftstrom"
        Me.lblAirFlow02.BackColor = System.Drawing.Color.White
        Me.lblAirFlow02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirFlow02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirFlow02.Location = New System.Drawing.Point(29, 331)
        Me.lblAirFlow02.Name = "lblAirFlow02"
        Me.lblAirFlow02.Size = New System.Drawing.Size(87, 18)
        Me.lblAirFlow02.TabIndex = 9
        Me.lblAirFlow02.Text = "0"
        Me.lblAirFlow02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.fraGauge02.Controls.Add(Me.lblGauge02_2)
    End Sub

End Class
