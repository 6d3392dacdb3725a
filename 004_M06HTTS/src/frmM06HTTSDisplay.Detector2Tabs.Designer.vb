Imports CommonRes.Messages
Imports CommonRes.Tools

Partial Public Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Me.lblGauge02_2.Size = New System.Drawing.Size(30, 13)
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
        Me.lblAlarmInfoLevel02.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmInfoLevel02.Name = "lblAlarmInfoLevel02"
        Me.lblAlarmInfoLevel02.Size = New System.Drawing.Size(50, 13)
        Me.lblAlarmInfoLevel02.TabIndex = 24
        Me.lblAlarmInfoLevel02.Text = "Infoalarm"
        '
        'picAlarmInfoLevel02
        '
        Me.picAlarmInfoLevel02.Image = Global.M06HTTS.My.Resources.Resources.Symbol_IA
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
        Me.picAlarmInfoLevelLine02.Image = Global.M06HTTS.My.Resources.Resources.LineAlarmLevel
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
        Me.lblAlarmPreLevel02.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmPreLevel02.Name = "lblAlarmPreLevel02"
        Me.lblAlarmPreLevel02.Size = New System.Drawing.Size(48, 13)
        Me.lblAlarmPreLevel02.TabIndex = 24
        Me.lblAlarmPreLevel02.Text = "Voralarm"
        '
        'picAlarmPreLevel02
        '
        Me.picAlarmPreLevel02.Image = Global.M06HTTS.My.Resources.Resources.Symbol_VA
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
        Me.picAlarmPreLevelLine02.Image = Global.M06HTTS.My.Resources.Resources.LineAlarmLevel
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
        Me.lblAlarmLevel02.Location = New System.Drawing.Point(5, 30)
        Me.lblAlarmLevel02.Name = "lblAlarmLevel02"
        Me.lblAlarmLevel02.Size = New System.Drawing.Size(61, 13)
        Me.lblAlarmLevel02.TabIndex = 24
        Me.lblAlarmLevel02.Text = "Hauptalarm"
        '
        'picAlarmLevel02
        '
        Me.picAlarmLevel02.Image = Global.M06HTTS.My.Resources.Resources.Symbol_HA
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
        Me.picAlarmLevelLine02.Image = Global.M06HTTS.My.Resources.Resources.LineAlarmLevel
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
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.fraSoftwareMainbord02)
        Me.TabPage4.Controls.Add(Me.fraDetector02)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(686, 379)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'fraSoftwareMainbord02
        '
        Me.fraSoftwareMainbord02.Controls.Add(Me.lblSoftwareMainboardD02)
        Me.fraSoftwareMainbord02.Controls.Add(Me.lblSoftwareMainboard02)
        Me.fraSoftwareMainbord02.Location = New System.Drawing.Point(8, 326)
        Me.fraSoftwareMainbord02.Name = "fraSoftwareMainbord02"
        Me.fraSoftwareMainbord02.Size = New System.Drawing.Size(671, 46)
        Me.fraSoftwareMainbord02.TabIndex = 86
        Me.fraSoftwareMainbord02.TabStop = False
        '
        'lblSoftwareMainboardD02
        '
        Me.lblSoftwareMainboardD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboardD02.Location = New System.Drawing.Point(254, 19)
        Me.lblSoftwareMainboardD02.Name = "lblSoftwareMainboardD02"
        Me.lblSoftwareMainboardD02.Size = New System.Drawing.Size(285, 13)
        Me.lblSoftwareMainboardD02.TabIndex = 61
        Me.lblSoftwareMainboardD02.Text = "Grundplatine Softwarenummer"
        Me.lblSoftwareMainboardD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSoftwareMainboard02
        '
        Me.lblSoftwareMainboard02.BackColor = System.Drawing.Color.White
        Me.lblSoftwareMainboard02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftwareMainboard02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareMainboard02.Location = New System.Drawing.Point(545, 16)
        Me.lblSoftwareMainboard02.Name = "lblSoftwareMainboard02"
        Me.lblSoftwareMainboard02.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareMainboard02.TabIndex = 60
        Me.lblSoftwareMainboard02.Text = "0"
        Me.lblSoftwareMainboard02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraDetector02
        '
        Me.fraDetector02.Controls.Add(Me.lblSerialDetectorD02)
        Me.fraDetector02.Controls.Add(Me.lblSerialDetector02)
        Me.fraDetector02.Controls.Add(Me.lblSoftwareDetectorD02)
        Me.fraDetector02.Controls.Add(Me.lblSoftwareDetector02)
        Me.fraDetector02.Controls.Add(Me.lblConnector02)
        Me.fraDetector02.Controls.Add(Me.lblDiagnosticLED02)
        Me.fraDetector02.Controls.Add(Me.lblAirflowInit02)
        Me.fraDetector02.Controls.Add(Me.PictureBox11)
        Me.fraDetector02.Controls.Add(Me.Label14)
        Me.fraDetector02.Controls.Add(Me.lblSensitivityD02)
        Me.fraDetector02.Controls.Add(Me.Label15)
        Me.fraDetector02.Controls.Add(Me.lblSensitivity02)
        Me.fraDetector02.Controls.Add(Me.Label16)
        Me.fraDetector02.Controls.Add(Me.Label17)
        Me.fraDetector02.Controls.Add(Me.lblAlarmDelayD02)
        Me.fraDetector02.Controls.Add(Me.Label18)
        Me.fraDetector02.Controls.Add(Me.lblAlarmDelay02)
        Me.fraDetector02.Controls.Add(Me.Label19)
        Me.fraDetector02.Controls.Add(Me.Label20)
        Me.fraDetector02.Controls.Add(Me.lblAirflowThreshold02)
        Me.fraDetector02.Controls.Add(Me.Label21)
        Me.fraDetector02.Controls.Add(Me.lblAirflowThresholdD02)
        Me.fraDetector02.Controls.Add(Me.Label22)
        Me.fraDetector02.Controls.Add(Me.lblFaultDelay02)
        Me.fraDetector02.Controls.Add(Me.Label23)
        Me.fraDetector02.Controls.Add(Me.lblFaultDelayD02)
        Me.fraDetector02.Controls.Add(Me.picDIL_9_02)
        Me.fraDetector02.Controls.Add(Me.picDIL_8_02)
        Me.fraDetector02.Controls.Add(Me.chkFaultLatch02)
        Me.fraDetector02.Controls.Add(Me.picDIL_7_02)
        Me.fraDetector02.Controls.Add(Me.lblFaultLatchD02)
        Me.fraDetector02.Controls.Add(Me.picDIL_6_02)
        Me.fraDetector02.Controls.Add(Me.chkLogicSens02)
        Me.fraDetector02.Controls.Add(Me.picDIL_5_02)
        Me.fraDetector02.Controls.Add(Me.lblLogicSensD02)
        Me.fraDetector02.Controls.Add(Me.picDIL_4_02)
        Me.fraDetector02.Controls.Add(Me.picDIL_0_02)
        Me.fraDetector02.Controls.Add(Me.picDIL_3_02)
        Me.fraDetector02.Controls.Add(Me.picDIL_2_02)
        Me.fraDetector02.Controls.Add(Me.picDIL_1_02)
        Me.fraDetector02.Controls.Add(Me.PictureBox14)
        Me.fraDetector02.Controls.Add(Me.PictureBox15)
        Me.fraDetector02.Controls.Add(Me.PictureBox16)
        Me.fraDetector02.Controls.Add(Me.PictureBox17)
        Me.fraDetector02.Controls.Add(Me.PictureBox18)
        Me.fraDetector02.Controls.Add(Me.PictureBox19)
        Me.fraDetector02.Controls.Add(Me.PictureBox20)
        Me.fraDetector02.Controls.Add(Me.PictureBox21)
        Me.fraDetector02.Controls.Add(Me.PictureBox22)
        Me.fraDetector02.Location = New System.Drawing.Point(8, 8)
        Me.fraDetector02.Name = "fraDetector02"
        Me.fraDetector02.Size = New System.Drawing.Size(671, 316)
        Me.fraDetector02.TabIndex = 85
        Me.fraDetector02.TabStop = False
        Me.fraDetector02.Text = "Detektormodul"
        '
        'lblSerialDetectorD02
        '
        Me.lblSerialDetectorD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDetectorD02.Location = New System.Drawing.Point(390, 289)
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
        Me.lblSerialDetector02.Location = New System.Drawing.Point(545, 287)
        Me.lblSerialDetector02.Name = "lblSerialDetector02"
        Me.lblSerialDetector02.Size = New System.Drawing.Size(75, 18)
        Me.lblSerialDetector02.TabIndex = 88
        Me.lblSerialDetector02.Text = "0"
        Me.lblSerialDetector02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoftwareDetectorD02
        '
        Me.lblSoftwareDetectorD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSoftwareDetectorD02.Location = New System.Drawing.Point(394, 264)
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
        Me.lblSoftwareDetector02.Location = New System.Drawing.Point(545, 261)
        Me.lblSoftwareDetector02.Name = "lblSoftwareDetector02"
        Me.lblSoftwareDetector02.Size = New System.Drawing.Size(75, 18)
        Me.lblSoftwareDetector02.TabIndex = 58
        Me.lblSoftwareDetector02.Text = "0"
        Me.lblSoftwareDetector02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConnector02
        '
        Me.lblConnector02.Location = New System.Drawing.Point(64, 157)
        Me.lblConnector02.Name = "lblConnector02"
        Me.lblConnector02.Size = New System.Drawing.Size(153, 13)
        Me.lblConnector02.TabIndex = 57
        Me.lblConnector02.Text = "Elektr. Anschluss"
        Me.lblConnector02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDiagnosticLED02
        '
        Me.lblDiagnosticLED02.Location = New System.Drawing.Point(61, 102)
        Me.lblDiagnosticLED02.Name = "lblDiagnosticLED02"
        Me.lblDiagnosticLED02.Size = New System.Drawing.Size(156, 13)
        Me.lblDiagnosticLED02.TabIndex = 56
        Me.lblDiagnosticLED02.Text = "Diagnose-LED"
        Me.lblDiagnosticLED02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAirflowInit02
        '
        Me.lblAirflowInit02.Location = New System.Drawing.Point(61, 87)
        Me.lblAirflowInit02.Name = "lblAirflowInit02"
        Me.lblAirflowInit02.Size = New System.Drawing.Size(156, 13)
        Me.lblAirflowInit02.TabIndex = 55
        Me.lblAirflowInit02.Text = "Taster Luftstrom-Init"
        Me.lblAirflowInit02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = Global.M06HTTS.My.Resources.Resources.Detector
        Me.PictureBox11.Location = New System.Drawing.Point(38, 27)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(226, 261)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 54
        Me.PictureBox11.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(317, 217)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "0"
        '
        'lblSensitivityD02
        '
        Me.lblSensitivityD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivityD02.Location = New System.Drawing.Point(375, 48)
        Me.lblSensitivityD02.Name = "lblSensitivityD02"
        Me.lblSensitivityD02.Size = New System.Drawing.Size(164, 13)
        Me.lblSensitivityD02.TabIndex = 3
        Me.lblSensitivityD02.Text = "Sensibilität (Hauptalarm)"
        Me.lblSensitivityD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(317, 197)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "9"
        '
        'lblSensitivity02
        '
        Me.lblSensitivity02.BackColor = System.Drawing.Color.White
        Me.lblSensitivity02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSensitivity02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSensitivity02.Location = New System.Drawing.Point(545, 45)
        Me.lblSensitivity02.Name = "lblSensitivity02"
        Me.lblSensitivity02.Size = New System.Drawing.Size(75, 18)
        Me.lblSensitivity02.TabIndex = 4
        Me.lblSensitivity02.Text = "0,000"
        Me.lblSensitivity02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(317, 177)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "8"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(317, 157)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "7"
        '
        'lblAlarmDelayD02
        '
        Me.lblAlarmDelayD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelayD02.Location = New System.Drawing.Point(375, 87)
        Me.lblAlarmDelayD02.Name = "lblAlarmDelayD02"
        Me.lblAlarmDelayD02.Size = New System.Drawing.Size(164, 13)
        Me.lblAlarmDelayD02.TabIndex = 7
        Me.lblAlarmDelayD02.Text = "Alarmverzögerung"
        Me.lblAlarmDelayD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(317, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "6"
        '
        'lblAlarmDelay02
        '
        Me.lblAlarmDelay02.BackColor = System.Drawing.Color.White
        Me.lblAlarmDelay02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlarmDelay02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAlarmDelay02.Location = New System.Drawing.Point(545, 84)
        Me.lblAlarmDelay02.Name = "lblAlarmDelay02"
        Me.lblAlarmDelay02.Size = New System.Drawing.Size(75, 18)
        Me.lblAlarmDelay02.TabIndex = 8
        Me.lblAlarmDelay02.Text = "0"
        Me.lblAlarmDelay02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(317, 117)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "5"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(317, 97)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "4"
        '
        'lblAirflowThreshold02
        '
        Me.lblAirflowThreshold02.BackColor = System.Drawing.Color.White
        Me.lblAirflowThreshold02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAirflowThreshold02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThreshold02.Location = New System.Drawing.Point(545, 124)
        Me.lblAirflowThreshold02.Name = "lblAirflowThreshold02"
        Me.lblAirflowThreshold02.Size = New System.Drawing.Size(75, 18)
        Me.lblAirflowThreshold02.TabIndex = 15
        Me.lblAirflowThreshold02.Text = "0"
        Me.lblAirflowThreshold02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(317, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "3"
        '
        'lblAirflowThresholdD02
        '
        Me.lblAirflowThresholdD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirflowThresholdD02.Location = New System.Drawing.Point(375, 127)
        Me.lblAirflowThresholdD02.Name = "lblAirflowThresholdD02"
        Me.lblAirflowThresholdD02.Size = New System.Drawing.Size(164, 13)
        Me.lblAirflowThresholdD02.TabIndex = 14
        Me.lblAirflowThresholdD02.Text = "Luftstrombereich"
        Me.lblAirflowThresholdD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(317, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "2"
        '
        'lblFaultDelay02
        '
        Me.lblFaultDelay02.BackColor = System.Drawing.Color.White
        Me.lblFaultDelay02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaultDelay02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelay02.Location = New System.Drawing.Point(545, 164)
        Me.lblFaultDelay02.Name = "lblFaultDelay02"
        Me.lblFaultDelay02.Size = New System.Drawing.Size(75, 18)
        Me.lblFaultDelay02.TabIndex = 23
        Me.lblFaultDelay02.Text = "0"
        Me.lblFaultDelay02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(317, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "1"
        '
        'lblFaultDelayD02
        '
        Me.lblFaultDelayD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultDelayD02.Location = New System.Drawing.Point(375, 157)
        Me.lblFaultDelayD02.Name = "lblFaultDelayD02"
        Me.lblFaultDelayD02.Size = New System.Drawing.Size(164, 33)
        Me.lblFaultDelayD02.TabIndex = 22
        Me.lblFaultDelayD02.Text = "Störungsverzögerung"
        Me.lblFaultDelayD02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picDIL_9_02
        '
        Me.picDIL_9_02.Location = New System.Drawing.Point(336, 217)
        Me.picDIL_9_02.Name = "picDIL_9_02"
        Me.picDIL_9_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_9_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_9_02.TabIndex = 42
        Me.picDIL_9_02.TabStop = False
        '
        'picDIL_8_02
        '
        Me.picDIL_8_02.Location = New System.Drawing.Point(336, 197)
        Me.picDIL_8_02.Name = "picDIL_8_02"
        Me.picDIL_8_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_8_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_8_02.TabIndex = 41
        Me.picDIL_8_02.TabStop = False
        '
        'chkFaultLatch02
        '
        Me.chkFaultLatch02.AutoSize = True
        Me.chkFaultLatch02.Enabled = False
        Me.chkFaultLatch02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFaultLatch02.Location = New System.Drawing.Point(574, 197)
        Me.chkFaultLatch02.Name = "chkFaultLatch02"
        Me.chkFaultLatch02.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultLatch02.TabIndex = 27
        Me.chkFaultLatch02.UseVisualStyleBackColor = True
        '
        'picDIL_7_02
        '
        Me.picDIL_7_02.Location = New System.Drawing.Point(336, 177)
        Me.picDIL_7_02.Name = "picDIL_7_02"
        Me.picDIL_7_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_7_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_7_02.TabIndex = 40
        Me.picDIL_7_02.TabStop = False
        '
        'lblFaultLatchD02
        '
        Me.lblFaultLatchD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFaultLatchD02.Location = New System.Drawing.Point(371, 197)
        Me.lblFaultLatchD02.Name = "lblFaultLatchD02"
        Me.lblFaultLatchD02.Size = New System.Drawing.Size(168, 13)
        Me.lblFaultLatchD02.TabIndex = 28
        Me.lblFaultLatchD02.Text = "Störungsanzeige speichernd"
        Me.lblFaultLatchD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picDIL_6_02
        '
        Me.picDIL_6_02.Location = New System.Drawing.Point(336, 157)
        Me.picDIL_6_02.Name = "picDIL_6_02"
        Me.picDIL_6_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_6_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_6_02.TabIndex = 39
        Me.picDIL_6_02.TabStop = False
        '
        'chkLogicSens02
        '
        Me.chkLogicSens02.AutoSize = True
        Me.chkLogicSens02.Enabled = False
        Me.chkLogicSens02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLogicSens02.Location = New System.Drawing.Point(574, 217)
        Me.chkLogicSens02.Name = "chkLogicSens02"
        Me.chkLogicSens02.Size = New System.Drawing.Size(15, 14)
        Me.chkLogicSens02.TabIndex = 29
        Me.chkLogicSens02.UseVisualStyleBackColor = True
        '
        'picDIL_5_02
        '
        Me.picDIL_5_02.Location = New System.Drawing.Point(336, 137)
        Me.picDIL_5_02.Name = "picDIL_5_02"
        Me.picDIL_5_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_5_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_5_02.TabIndex = 38
        Me.picDIL_5_02.TabStop = False
        '
        'lblLogicSensD02
        '
        Me.lblLogicSensD02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblLogicSensD02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLogicSensD02.Location = New System.Drawing.Point(388, 217)
        Me.lblLogicSensD02.Name = "lblLogicSensD02"
        Me.lblLogicSensD02.Size = New System.Drawing.Size(151, 13)
        Me.lblLogicSensD02.TabIndex = 30
        Me.lblLogicSensD02.Text = "LOGIC·SENS"
        Me.lblLogicSensD02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picDIL_4_02
        '
        Me.picDIL_4_02.Location = New System.Drawing.Point(336, 117)
        Me.picDIL_4_02.Name = "picDIL_4_02"
        Me.picDIL_4_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_4_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_4_02.TabIndex = 37
        Me.picDIL_4_02.TabStop = False
        '
        'picDIL_0_02
        '
        Me.picDIL_0_02.Location = New System.Drawing.Point(336, 37)
        Me.picDIL_0_02.Name = "picDIL_0_02"
        Me.picDIL_0_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_0_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_0_02.TabIndex = 31
        Me.picDIL_0_02.TabStop = False
        '
        'picDIL_3_02
        '
        Me.picDIL_3_02.Location = New System.Drawing.Point(336, 97)
        Me.picDIL_3_02.Name = "picDIL_3_02"
        Me.picDIL_3_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_3_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_3_02.TabIndex = 36
        Me.picDIL_3_02.TabStop = False
        '
        'picDIL_2_02
        '
        Me.picDIL_2_02.Location = New System.Drawing.Point(336, 77)
        Me.picDIL_2_02.Name = "picDIL_2_02"
        Me.picDIL_2_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_2_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_2_02.TabIndex = 35
        Me.picDIL_2_02.TabStop = False
        '
        'picDIL_1_02
        '
        Me.picDIL_1_02.Location = New System.Drawing.Point(336, 57)
        Me.picDIL_1_02.Name = "picDIL_1_02"
        Me.picDIL_1_02.Size = New System.Drawing.Size(26, 13)
        Me.picDIL_1_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDIL_1_02.TabIndex = 34
        Me.picDIL_1_02.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = Global.M06HTTS.My.Resources.Resources.Rectangle
        Me.PictureBox14.Location = New System.Drawing.Point(311, 27)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(58, 213)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 60
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = Global.M06HTTS.My.Resources.Resources.LineDetector
        Me.PictureBox15.Location = New System.Drawing.Point(263, 26)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(49, 215)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 61
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox16.Location = New System.Drawing.Point(371, 232)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 68
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox17.Location = New System.Drawing.Point(371, 212)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 67
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox18.Location = New System.Drawing.Point(371, 191)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 66
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox19.Location = New System.Drawing.Point(371, 151)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 65
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox20.Location = New System.Drawing.Point(371, 112)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 64
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox21.Location = New System.Drawing.Point(371, 71)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 63
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = Global.M06HTTS.My.Resources.Resources.LineHorizontal
        Me.PictureBox22.Location = New System.Drawing.Point(371, 34)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(249, 3)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 62
        Me.PictureBox22.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.fraMessagesDetector02)
        Me.TabPage5.Controls.Add(Me.fraMessagesMainboard)
        Me.TabPage5.Controls.Add(Me.fraMessagesReset)
        Me.TabPage5.Controls.Add(Me.fraMessagesLegend)
        Me.TabPage5.Controls.Add(Me.fraMessagesDetector01)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(686, 379)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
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
        Me.fraMessagesDetector02.Location = New System.Drawing.Point(8, 196)
        Me.fraMessagesDetector02.Name = "fraMessagesDetector02"
        Me.fraMessagesDetector02.Size = New System.Drawing.Size(671, 111)
        Me.fraMessagesDetector02.TabIndex = 87
        Me.fraMessagesDetector02.TabStop = False
        Me.fraMessagesDetector02.Text = "Detektormodul 2"
        '
        'lblErrDetectorComFault02
        '
        Me.lblErrDetectorComFault02.AutoSize = True
        Me.lblErrDetectorComFault02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorComFault02.Location = New System.Drawing.Point(381, 23)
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
        Me.picErrDetectorComFault02.Location = New System.Drawing.Point(349, 24)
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
        Me.lblErrAirflowTooSmall02.Location = New System.Drawing.Point(381, 88)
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
        Me.picErrAirflowTooSmall02.Location = New System.Drawing.Point(349, 89)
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
        Me.lblErrAirflowTooLarge02.Location = New System.Drawing.Point(381, 67)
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
        Me.picErrAirflowTooLarge02.Location = New System.Drawing.Point(349, 68)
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
        Me.lblErrDetectorDusty02.Location = New System.Drawing.Point(63, 67)
        Me.lblErrDetectorDusty02.Name = "lblErrDetectorDusty02"
        Me.lblErrDetectorDusty02.Size = New System.Drawing.Size(136, 13)
        Me.lblErrDetectorDusty02.TabIndex = 40
        Me.lblErrDetectorDusty02.Text = "Detektormodul verschmutzt"
        '
        'lblErrAirPressure02
        '
        Me.lblErrAirPressure02.AutoSize = True
        Me.lblErrAirPressure02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure02.Location = New System.Drawing.Point(63, 88)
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
        Me.picErrDetectorDusty02.Location = New System.Drawing.Point(31, 68)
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
        Me.lblErrProgramFault02.Location = New System.Drawing.Point(63, 45)
        Me.lblErrProgramFault02.Name = "lblErrProgramFault02"
        Me.lblErrProgramFault02.Size = New System.Drawing.Size(89, 13)
        Me.lblErrProgramFault02.TabIndex = 41
        Me.lblErrProgramFault02.Text = "Programmstörung"
        '
        'picErrAirPressure02
        '
        Me.picErrAirPressure02.BackColor = System.Drawing.Color.White
        Me.picErrAirPressure02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
