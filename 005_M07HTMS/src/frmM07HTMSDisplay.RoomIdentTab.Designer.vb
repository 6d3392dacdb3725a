Partial Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM07HTMSDisplay))
        Me.numTransportTimeA.Size = New System.Drawing.Size(52, 20)
        Me.numTransportTimeA.TabIndex = 12
        Me.numTransportTimeA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTransportTimeE.DecimalPlaces = 1
        Me.numTransportTimeE.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTransportTimeE.Location = New System.Drawing.Point(76, 8)
        Me.numTransportTimeE.Maximum = New Decimal(New Integer() {6552, 0, 0, 65536})
        Me.numTransportTimeE.Name = "numTransportTimeE"
        Me.numTransportTimeE.Size = New System.Drawing.Size(52, 20)
        Me.numTransportTimeE.TabIndex = 8
        Me.numTransportTimeE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTransportTimeD.DecimalPlaces = 1
        Me.numTransportTimeD.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTransportTimeD.Location = New System.Drawing.Point(76, 68)
        Me.numTransportTimeD.Maximum = New Decimal(New Integer() {6552, 0, 0, 65536})
        Me.numTransportTimeD.Name = "numTransportTimeD"
        Me.numTransportTimeD.Size = New System.Drawing.Size(52, 20)
        Me.numTransportTimeD.TabIndex = 9
        Me.numTransportTimeD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTransportTimeC.DecimalPlaces = 1
        Me.numTransportTimeC.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTransportTimeC.Location = New System.Drawing.Point(76, 125)
        Me.numTransportTimeC.Maximum = New Decimal(New Integer() {6552, 0, 0, 65536})
        Me.numTransportTimeC.Name = "numTransportTimeC"
        Me.numTransportTimeC.Size = New System.Drawing.Size(52, 20)
        Me.numTransportTimeC.TabIndex = 10
        Me.numTransportTimeC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTransportTimeB.DecimalPlaces = 1
        Me.numTransportTimeB.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numTransportTimeB.Location = New System.Drawing.Point(76, 183)
        Me.numTransportTimeB.Maximum = New Decimal(New Integer() {6552, 0, 0, 65536})
        Me.numTransportTimeB.Name = "numTransportTimeB"
        Me.numTransportTimeB.Size = New System.Drawing.Size(52, 20)
        Me.numTransportTimeB.TabIndex = 11
        Me.numTransportTimeB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnLocSingleHoleLearningStart
        '
        Me.btnLocSingleHoleLearningStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLocSingleHoleLearningStart.Location = New System.Drawing.Point(339, 225)
        Me.btnLocSingleHoleLearningStart.Name = "btnLocSingleHoleLearningStart"
        Me.btnLocSingleHoleLearningStart.Size = New System.Drawing.Size(100, 25)
        Me.btnLocSingleHoleLearningStart.TabIndex = 36
        Me.btnLocSingleHoleLearningStart.Text = "Start"
        Me.btnLocSingleHoleLearningStart.UseVisualStyleBackColor = True
        '
        'numPreSelectionTimeMin
        '
        Me.numPreSelectionTimeMin.Location = New System.Drawing.Point(339, 184)
        Me.numPreSelectionTimeMin.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numPreSelectionTimeMin.Name = "numPreSelectionTimeMin"
        Me.numPreSelectionTimeMin.Size = New System.Drawing.Size(52, 20)
        Me.numPreSelectionTimeMin.TabIndex = 17
        Me.numPreSelectionTimeMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPreSelectionTime
        '
        Me.lblPreSelectionTime.Location = New System.Drawing.Point(190, 177)
        Me.lblPreSelectionTime.Name = "lblPreSelectionTime"
        Me.lblPreSelectionTime.Size = New System.Drawing.Size(143, 31)
        Me.lblPreSelectionTime.TabIndex = 30
        Me.lblPreSelectionTime.Text = "Vorwahlzeit"
        Me.lblPreSelectionTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picTrainingModeActive
        '
        Me.picTrainingModeActive.BackColor = System.Drawing.Color.White
        Me.picTrainingModeActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTrainingModeActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picTrainingModeActive.Location = New System.Drawing.Point(339, 285)
        Me.picTrainingModeActive.Name = "picTrainingModeActive"
        Me.picTrainingModeActive.Size = New System.Drawing.Size(26, 10)
        Me.picTrainingModeActive.TabIndex = 41
        Me.picTrainingModeActive.TabStop = False
        '
        'lblPreSelectionTimeSec
        '
        Me.lblPreSelectionTimeSec.AutoSize = True
        Me.lblPreSelectionTimeSec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPreSelectionTimeSec.Location = New System.Drawing.Point(489, 186)
        Me.lblPreSelectionTimeSec.Name = "lblPreSelectionTimeSec"
        Me.lblPreSelectionTimeSec.Size = New System.Drawing.Size(12, 13)
        Me.lblPreSelectionTimeSec.TabIndex = 31
        Me.lblPreSelectionTimeSec.Text = "s"
        '
        'picMeasuringActive
        '
        Me.picMeasuringActive.BackColor = System.Drawing.Color.White
        Me.picMeasuringActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMeasuringActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMeasuringActive.Location = New System.Drawing.Point(339, 263)
        Me.picMeasuringActive.Name = "picMeasuringActive"
        Me.picMeasuringActive.Size = New System.Drawing.Size(26, 10)
        Me.picMeasuringActive.TabIndex = 40
        Me.picMeasuringActive.TabStop = False
        '
        'lblPreSelectionTimeMin
        '
        Me.lblPreSelectionTimeMin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPreSelectionTimeMin.Location = New System.Drawing.Point(397, 186)
        Me.lblPreSelectionTimeMin.Name = "lblPreSelectionTimeMin"
        Me.lblPreSelectionTimeMin.Size = New System.Drawing.Size(28, 13)
        Me.lblPreSelectionTimeMin.TabIndex = 32
        Me.lblPreSelectionTimeMin.Text = "min"
        '
        'lblTrainingModeActive
        '
        Me.lblTrainingModeActive.Location = New System.Drawing.Point(190, 282)
        Me.lblTrainingModeActive.Name = "lblTrainingModeActive"
        Me.lblTrainingModeActive.Size = New System.Drawing.Size(143, 13)
        Me.lblTrainingModeActive.TabIndex = 39
        Me.lblTrainingModeActive.Text = "Lernmodus aktiv"
        Me.lblTrainingModeActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numPreSelectionTimeSec
        '
        Me.numPreSelectionTimeSec.Location = New System.Drawing.Point(431, 184)
        Me.numPreSelectionTimeSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numPreSelectionTimeSec.Name = "numPreSelectionTimeSec"
        Me.numPreSelectionTimeSec.Size = New System.Drawing.Size(52, 20)
        Me.numPreSelectionTimeSec.TabIndex = 33
        Me.numPreSelectionTimeSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPreSelectionTimeSec.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lblMeasuringActive
        '
        Me.lblMeasuringActive.Location = New System.Drawing.Point(190, 260)
        Me.lblMeasuringActive.Name = "lblMeasuringActive"
        Me.lblMeasuringActive.Size = New System.Drawing.Size(143, 13)
        Me.lblMeasuringActive.TabIndex = 38
        Me.lblMeasuringActive.Text = "Messung aktiv"
        Me.lblMeasuringActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEstablishTransportTime
        '
        Me.lblEstablishTransportTime.Location = New System.Drawing.Point(152, 231)
        Me.lblEstablishTransportTime.Name = "lblEstablishTransportTime"
        Me.lblEstablishTransportTime.Size = New System.Drawing.Size(181, 13)
        Me.lblEstablishTransportTime.TabIndex = 37
        Me.lblEstablishTransportTime.Text = "Transportzeit ermitteln"
        Me.lblEstablishTransportTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numIntakeFan
        '
        Me.numIntakeFan.DecimalPlaces = 1
        Me.numIntakeFan.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numIntakeFan.Location = New System.Drawing.Point(339, 125)
        Me.numIntakeFan.Name = "numIntakeFan"
        Me.numIntakeFan.Size = New System.Drawing.Size(52, 20)
        Me.numIntakeFan.TabIndex = 16
        Me.numIntakeFan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numBlowOutFan
        '
        Me.numBlowOutFan.DecimalPlaces = 1
        Me.numBlowOutFan.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numBlowOutFan.Location = New System.Drawing.Point(339, 96)
        Me.numBlowOutFan.Name = "numBlowOutFan"
        Me.numBlowOutFan.Size = New System.Drawing.Size(52, 20)
        Me.numBlowOutFan.TabIndex = 15
        Me.numBlowOutFan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAirSamplingAmountOf
        '
        Me.lblAirSamplingAmountOf.Location = New System.Drawing.Point(193, 0)
        Me.lblAirSamplingAmountOf.Name = "lblAirSamplingAmountOf"
        Me.lblAirSamplingAmountOf.Size = New System.Drawing.Size(140, 35)
        Me.lblAirSamplingAmountOf.TabIndex = 18
        Me.lblAirSamplingAmountOf.Text = "Anzahl Ansaugöffnungen"
        Me.lblAirSamplingAmountOf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numBlowOutTime
        '
        Me.numBlowOutTime.Location = New System.Drawing.Point(339, 68)
        Me.numBlowOutTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numBlowOutTime.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numBlowOutTime.Name = "numBlowOutTime"
        Me.numBlowOutTime.Size = New System.Drawing.Size(52, 20)
        Me.numBlowOutTime.TabIndex = 14
        Me.numBlowOutTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numBlowOutTime.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'numAirSamplingAmountOf
        '
        Me.numAirSamplingAmountOf.Location = New System.Drawing.Point(339, 9)
        Me.numAirSamplingAmountOf.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAirSamplingAmountOf.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numAirSamplingAmountOf.Name = "numAirSamplingAmountOf"
        Me.numAirSamplingAmountOf.Size = New System.Drawing.Size(52, 20)
        Me.numAirSamplingAmountOf.TabIndex = 13
        Me.numAirSamplingAmountOf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAirSamplingAmountOf.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'btnLocSingleHoleLearningAbort
        '
        Me.btnLocSingleHoleLearningAbort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLocSingleHoleLearningAbort.Location = New System.Drawing.Point(339, 225)
        Me.btnLocSingleHoleLearningAbort.Name = "btnLocSingleHoleLearningAbort"
        Me.btnLocSingleHoleLearningAbort.Size = New System.Drawing.Size(100, 25)
        Me.btnLocSingleHoleLearningAbort.TabIndex = 156
        Me.btnLocSingleHoleLearningAbort.Text = "Abbrechen"
        Me.btnLocSingleHoleLearningAbort.UseVisualStyleBackColor = True
        '
        'picTitanusDevice
        '
        Me.picTitanusDevice.Image = My.Resources.Resources.TITANUS_Geraet_32
        Me.picTitanusDevice.Location = New System.Drawing.Point(163, 282)
        Me.picTitanusDevice.Name = "picTitanusDevice"
        Me.picTitanusDevice.Size = New System.Drawing.Size(32, 32)
        Me.picTitanusDevice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitanusDevice.TabIndex = 120
        Me.picTitanusDevice.TabStop = False
        '
        'picLineTransportTimeA
        '
        Me.picLineTransportTimeA.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeA.Location = New System.Drawing.Point(186, 260)
        Me.picLineTransportTimeA.Name = "picLineTransportTimeA"
        Me.picLineTransportTimeA.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeA.TabIndex = 137
        Me.picLineTransportTimeA.TabStop = False
        '
        'picLineTransportTimeB
        '
        Me.picLineTransportTimeB.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeB.Location = New System.Drawing.Point(186, 202)
        Me.picLineTransportTimeB.Name = "picLineTransportTimeB"
        Me.picLineTransportTimeB.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeB.TabIndex = 136
        Me.picLineTransportTimeB.TabStop = False
        '
        'picLineTransportTimeC
        '
        Me.picLineTransportTimeC.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeC.Location = New System.Drawing.Point(186, 144)
        Me.picLineTransportTimeC.Name = "picLineTransportTimeC"
        Me.picLineTransportTimeC.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeC.TabIndex = 135
        Me.picLineTransportTimeC.TabStop = False
        '
        'picLineTransportTimeD
        '
        Me.picLineTransportTimeD.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeD.Location = New System.Drawing.Point(186, 86)
        Me.picLineTransportTimeD.Name = "picLineTransportTimeD"
        Me.picLineTransportTimeD.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeD.TabIndex = 134
        Me.picLineTransportTimeD.TabStop = False
        '
        'picLineTransportTimeE
        '
        Me.picLineTransportTimeE.Image = My.Resources.Resources.LineHorizontal12
        Me.picLineTransportTimeE.Location = New System.Drawing.Point(186, 27)
        Me.picLineTransportTimeE.Name = "picLineTransportTimeE"
        Me.picLineTransportTimeE.Size = New System.Drawing.Size(12, 1)
        Me.picLineTransportTimeE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLineTransportTimeE.TabIndex = 133
        Me.picLineTransportTimeE.TabStop = False
        '
        'lblTransportTimeA
        '
        Me.lblTransportTimeA.BackColor = System.Drawing.Color.White
        Me.lblTransportTimeA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportTimeA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeA.Location = New System.Drawing.Point(204, 251)
        Me.lblTransportTimeA.Name = "lblTransportTimeA"
        Me.lblTransportTimeA.Size = New System.Drawing.Size(52, 18)
        Me.lblTransportTimeA.TabIndex = 117
        Me.lblTransportTimeA.Text = "0,0"
        Me.lblTransportTimeA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIntakeFanU
        '
        Me.lblIntakeFanU.AutoSize = True
        Me.lblIntakeFanU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIntakeFanU.Location = New System.Drawing.Point(525, 137)
        Me.lblIntakeFanU.Name = "lblIntakeFanU"
        Me.lblIntakeFanU.Size = New System.Drawing.Size(14, 13)
        Me.lblIntakeFanU.TabIndex = 129
        Me.lblIntakeFanU.Text = "V"
        '
        'lblTransportTimeB
        '
        Me.lblTransportTimeB.BackColor = System.Drawing.Color.White
        Me.lblTransportTimeB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportTimeB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeB.Location = New System.Drawing.Point(204, 193)
        Me.lblTransportTimeB.Name = "lblTransportTimeB"
        Me.lblTransportTimeB.Size = New System.Drawing.Size(52, 18)
        Me.lblTransportTimeB.TabIndex = 116
        Me.lblTransportTimeB.Text = "0,0"
        Me.lblTransportTimeB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIntakeFan
        '
        Me.lblIntakeFan.BackColor = System.Drawing.Color.White
        Me.lblIntakeFan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIntakeFan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIntakeFan.Location = New System.Drawing.Point(467, 136)
        Me.lblIntakeFan.Name = "lblIntakeFan"
        Me.lblIntakeFan.Size = New System.Drawing.Size(52, 18)
        Me.lblIntakeFan.TabIndex = 129
        Me.lblIntakeFan.Text = "9,0"
        Me.lblIntakeFan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlowOutFanU
        '
        Me.lblBlowOutFanU.AutoSize = True
        Me.lblBlowOutFanU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutFanU.Location = New System.Drawing.Point(525, 108)
        Me.lblBlowOutFanU.Name = "lblBlowOutFanU"
        Me.lblBlowOutFanU.Size = New System.Drawing.Size(14, 13)
        Me.lblBlowOutFanU.TabIndex = 128
        Me.lblBlowOutFanU.Text = "V"
        '
        'lblTransportTimeC
        '
        Me.lblTransportTimeC.BackColor = System.Drawing.Color.White
        Me.lblTransportTimeC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportTimeC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeC.Location = New System.Drawing.Point(204, 135)
        Me.lblTransportTimeC.Name = "lblTransportTimeC"
        Me.lblTransportTimeC.Size = New System.Drawing.Size(52, 18)
        Me.lblTransportTimeC.TabIndex = 115
        Me.lblTransportTimeC.Text = "0,0"
        Me.lblTransportTimeC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlowOutTime
        '
        Me.lblBlowOutTime.BackColor = System.Drawing.Color.White
        Me.lblBlowOutTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlowOutTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutTime.Location = New System.Drawing.Point(467, 78)
        Me.lblBlowOutTime.Name = "lblBlowOutTime"
        Me.lblBlowOutTime.Size = New System.Drawing.Size(52, 18)
        Me.lblBlowOutTime.TabIndex = 127
        Me.lblBlowOutTime.Text = "10"
        Me.lblBlowOutTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlowOutTimeU
        '
        Me.lblBlowOutTimeU.AutoSize = True
        Me.lblBlowOutTimeU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutTimeU.Location = New System.Drawing.Point(525, 80)
        Me.lblBlowOutTimeU.Name = "lblBlowOutTimeU"
        Me.lblBlowOutTimeU.Size = New System.Drawing.Size(12, 13)
        Me.lblBlowOutTimeU.TabIndex = 127
        Me.lblBlowOutTimeU.Text = "s"
        '
        'lblTransportTimeD
        '
        Me.lblTransportTimeD.BackColor = System.Drawing.Color.White
        Me.lblTransportTimeD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportTimeD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeD.Location = New System.Drawing.Point(204, 77)
        Me.lblTransportTimeD.Name = "lblTransportTimeD"
        Me.lblTransportTimeD.Size = New System.Drawing.Size(52, 18)
        Me.lblTransportTimeD.TabIndex = 114
        Me.lblTransportTimeD.Text = "0,0"
        Me.lblTransportTimeD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransportTimeE
        '
        Me.lblTransportTimeE.BackColor = System.Drawing.Color.White
        Me.lblTransportTimeE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportTimeE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeE.Location = New System.Drawing.Point(204, 18)
        Me.lblTransportTimeE.Name = "lblTransportTimeE"
        Me.lblTransportTimeE.Size = New System.Drawing.Size(52, 18)
        Me.lblTransportTimeE.TabIndex = 113
        Me.lblTransportTimeE.Text = "0,0"
        Me.lblTransportTimeE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlowOutFan
        '
        Me.lblBlowOutFan.BackColor = System.Drawing.Color.White
        Me.lblBlowOutFan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlowOutFan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBlowOutFan.Location = New System.Drawing.Point(467, 105)
        Me.lblBlowOutFan.Name = "lblBlowOutFan"
        Me.lblBlowOutFan.Size = New System.Drawing.Size(52, 18)
        Me.lblBlowOutFan.TabIndex = 128
        Me.lblBlowOutFan.Text = "13,5"
        Me.lblBlowOutFan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picRoomIdentGraph
        '
        Me.picRoomIdentGraph.Image = My.Resources.Resources.RoomIdent
        Me.picRoomIdentGraph.Location = New System.Drawing.Point(174, 24)
        Me.picRoomIdentGraph.Name = "picRoomIdentGraph"
        Me.picRoomIdentGraph.Size = New System.Drawing.Size(10, 282)
        Me.picRoomIdentGraph.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRoomIdentGraph.TabIndex = 119
        Me.picRoomIdentGraph.TabStop = False
        '
        'lblAirSamplingPointE
        '
        Me.lblAirSamplingPointE.AutoSize = True
        Me.lblAirSamplingPointE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointE.Location = New System.Drawing.Point(153, 21)
        Me.lblAirSamplingPointE.Name = "lblAirSamplingPointE"
        Me.lblAirSamplingPointE.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointE.TabIndex = 93
        Me.lblAirSamplingPointE.Text = "E"
        '
        'lblAirSamplingPointD
        '
        Me.lblAirSamplingPointD.AutoSize = True
        Me.lblAirSamplingPointD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointD.Location = New System.Drawing.Point(153, 79)
        Me.lblAirSamplingPointD.Name = "lblAirSamplingPointD"
        Me.lblAirSamplingPointD.Size = New System.Drawing.Size(15, 13)
        Me.lblAirSamplingPointD.TabIndex = 92
        Me.lblAirSamplingPointD.Text = "D"
        '
        'lblAirSamplingPointC
        '
        Me.lblAirSamplingPointC.AutoSize = True
        Me.lblAirSamplingPointC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointC.Location = New System.Drawing.Point(153, 137)
        Me.lblAirSamplingPointC.Name = "lblAirSamplingPointC"
        Me.lblAirSamplingPointC.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointC.TabIndex = 91
        Me.lblAirSamplingPointC.Text = "C"
        '
        'lblAirSamplingPointB
        '
        Me.lblAirSamplingPointB.AutoSize = True
        Me.lblAirSamplingPointB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointB.Location = New System.Drawing.Point(153, 195)
        Me.lblAirSamplingPointB.Name = "lblAirSamplingPointB"
        Me.lblAirSamplingPointB.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointB.TabIndex = 90
        Me.lblAirSamplingPointB.Text = "B"
        '
        'lblAirSamplingPointA
        '
        Me.lblAirSamplingPointA.AutoSize = True
        Me.lblAirSamplingPointA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAirSamplingPointA.Location = New System.Drawing.Point(153, 253)
        Me.lblAirSamplingPointA.Name = "lblAirSamplingPointA"
        Me.lblAirSamplingPointA.Size = New System.Drawing.Size(14, 13)
        Me.lblAirSamplingPointA.TabIndex = 89
        Me.lblAirSamplingPointA.Text = "A"
        '
        'lblIntakeFanD
        '
        Me.lblIntakeFanD.Location = New System.Drawing.Point(324, 137)
        Me.lblIntakeFanD.Name = "lblIntakeFanD"
        Me.lblIntakeFanD.Size = New System.Drawing.Size(137, 13)
        Me.lblIntakeFanD.TabIndex = 29
        Me.lblIntakeFanD.Text = "Ansauglüfter"
        Me.lblIntakeFanD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBlowOutFanD
        '
        Me.lblBlowOutFanD.Location = New System.Drawing.Point(321, 108)
        Me.lblBlowOutFanD.Name = "lblBlowOutFanD"
        Me.lblBlowOutFanD.Size = New System.Drawing.Size(140, 13)
        Me.lblBlowOutFanD.TabIndex = 28
        Me.lblBlowOutFanD.Text = "Freiblaslüfter"
        Me.lblBlowOutFanD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBlowOutTimeD
        '
        Me.lblBlowOutTimeD.Location = New System.Drawing.Point(321, 80)
        Me.lblBlowOutTimeD.Name = "lblBlowOutTimeD"
        Me.lblBlowOutTimeD.Size = New System.Drawing.Size(140, 13)
        Me.lblBlowOutTimeD.TabIndex = 27
        Me.lblBlowOutTimeD.Text = "Freiblaszeit"
        Me.lblBlowOutTimeD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportTimeESecondsU
        '
        Me.lblTransportTimeESecondsU.AutoSize = True
        Me.lblTransportTimeESecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeESecondsU.Location = New System.Drawing.Point(262, 21)
        Me.lblTransportTimeESecondsU.Name = "lblTransportTimeESecondsU"
        Me.lblTransportTimeESecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeESecondsU.TabIndex = 26
        Me.lblTransportTimeESecondsU.Text = "s"
        '
        'lblTransportTimeDSecondsU
        '
        Me.lblTransportTimeDSecondsU.AutoSize = True
        Me.lblTransportTimeDSecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeDSecondsU.Location = New System.Drawing.Point(262, 79)
        Me.lblTransportTimeDSecondsU.Name = "lblTransportTimeDSecondsU"
        Me.lblTransportTimeDSecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeDSecondsU.TabIndex = 25
        Me.lblTransportTimeDSecondsU.Text = "s"
        '
        'lblTransportTimeCSecondsU
        '
        Me.lblTransportTimeCSecondsU.AutoSize = True
        Me.lblTransportTimeCSecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeCSecondsU.Location = New System.Drawing.Point(262, 137)
        Me.lblTransportTimeCSecondsU.Name = "lblTransportTimeCSecondsU"
        Me.lblTransportTimeCSecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeCSecondsU.TabIndex = 24
        Me.lblTransportTimeCSecondsU.Text = "s"
        '
        'lblTransportTimeBSecondsU
        '
        Me.lblTransportTimeBSecondsU.AutoSize = True
        Me.lblTransportTimeBSecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeBSecondsU.Location = New System.Drawing.Point(262, 196)
        Me.lblTransportTimeBSecondsU.Name = "lblTransportTimeBSecondsU"
        Me.lblTransportTimeBSecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeBSecondsU.TabIndex = 23
        Me.lblTransportTimeBSecondsU.Text = "s"
        '
        'lblTransportTimeASecondsU
        '
        Me.lblTransportTimeASecondsU.AutoSize = True
        Me.lblTransportTimeASecondsU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTransportTimeASecondsU.Location = New System.Drawing.Point(262, 254)
        Me.lblTransportTimeASecondsU.Name = "lblTransportTimeASecondsU"
        Me.lblTransportTimeASecondsU.Size = New System.Drawing.Size(12, 13)
        Me.lblTransportTimeASecondsU.TabIndex = 22
        Me.lblTransportTimeASecondsU.Text = "s"
        '
        'fraGraph03
        '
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
        Me.fraGraph03.Controls.Add(Me.lblSmokelevel04)
        Me.fraGraph03.Controls.Add(Me.picGraph03)
        Me.fraGraph03.Location = New System.Drawing.Point(28, 19)
        Me.fraGraph03.Name = "fraGraph03"
        Me.fraGraph03.Size = New System.Drawing.Size(96, 307)
        Me.fraGraph03.TabIndex = 2
        '
        'lblGraph03_4
        '
        Me.lblGraph03_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_4.Location = New System.Drawing.Point(9, 179)
        Me.lblGraph03_4.Name = "lblGraph03_4"
        Me.lblGraph03_4.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_4.TabIndex = 104
        Me.lblGraph03_4.Text = "4"
        Me.lblGraph03_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_10
        '
        Me.lblGraph03_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_10.Location = New System.Drawing.Point(9, 23)
        Me.lblGraph03_10.Name = "lblGraph03_10"
        Me.lblGraph03_10.Size = New System.Drawing.Size(34, 13)
        Me.lblGraph03_10.TabIndex = 105
        Me.lblGraph03_10.Text = "10"
        Me.lblGraph03_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_9
        '
        Me.lblGraph03_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_9.Location = New System.Drawing.Point(9, 49)
        Me.lblGraph03_9.Name = "lblGraph03_9"
        Me.lblGraph03_9.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_9.TabIndex = 106
        Me.lblGraph03_9.Text = "9"
        Me.lblGraph03_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_8
        '
        Me.lblGraph03_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_8.Location = New System.Drawing.Point(9, 75)
        Me.lblGraph03_8.Name = "lblGraph03_8"
        Me.lblGraph03_8.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_8.TabIndex = 103
        Me.lblGraph03_8.Text = "8"
        Me.lblGraph03_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_7
        '
        Me.lblGraph03_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_7.Location = New System.Drawing.Point(9, 101)
        Me.lblGraph03_7.Name = "lblGraph03_7"
        Me.lblGraph03_7.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_7.TabIndex = 100
        Me.lblGraph03_7.Text = "7"
        Me.lblGraph03_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_6
        '
        Me.lblGraph03_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_6.Location = New System.Drawing.Point(9, 127)
        Me.lblGraph03_6.Name = "lblGraph03_6"
        Me.lblGraph03_6.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_6.TabIndex = 101
        Me.lblGraph03_6.Text = "6"
        Me.lblGraph03_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_5
        '
        Me.lblGraph03_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_5.Location = New System.Drawing.Point(9, 153)
        Me.lblGraph03_5.Name = "lblGraph03_5"
        Me.lblGraph03_5.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_5.TabIndex = 102
        Me.lblGraph03_5.Text = "5"
        Me.lblGraph03_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_3
        '
        Me.lblGraph03_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_3.Location = New System.Drawing.Point(9, 205)
        Me.lblGraph03_3.Name = "lblGraph03_3"
        Me.lblGraph03_3.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_3.TabIndex = 99
        Me.lblGraph03_3.Text = "3"
        Me.lblGraph03_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_2
        '
        Me.lblGraph03_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_2.Location = New System.Drawing.Point(9, 231)
        Me.lblGraph03_2.Name = "lblGraph03_2"
        Me.lblGraph03_2.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_2.TabIndex = 98
        Me.lblGraph03_2.Text = "2"
        Me.lblGraph03_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_1
        '
        Me.lblGraph03_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_1.Location = New System.Drawing.Point(9, 257)
        Me.lblGraph03_1.Name = "lblGraph03_1"
        Me.lblGraph03_1.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_1.TabIndex = 97
        Me.lblGraph03_1.Text = "1"
        Me.lblGraph03_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGraph03_0
        '
        Me.lblGraph03_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraph03_0.Location = New System.Drawing.Point(9, 283)
        Me.lblGraph03_0.Name = "lblGraph03_0"
        Me.lblGraph03_0.Size = New System.Drawing.Size(31, 13)
        Me.lblGraph03_0.TabIndex = 96
        Me.lblGraph03_0.Text = "0"
        Me.lblGraph03_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSmokelevel04
        '
        Me.lblSmokelevel04.Location = New System.Drawing.Point(3, 4)
        Me.lblSmokelevel04.Name = "lblSmokelevel04"
        Me.lblSmokelevel04.Size = New System.Drawing.Size(90, 13)
        Me.lblSmokelevel04.TabIndex = 95
        Me.lblSmokelevel04.Text = "Rauchpegel"
        Me.lblSmokelevel04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picGraph03
        '
        Me.picGraph03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph03.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picGraph03.Location = New System.Drawing.Point(46, 28)
        Me.picGraph03.Name = "picGraph03"
        Me.picGraph03.Size = New System.Drawing.Size(23, 270)
        Me.picGraph03.TabIndex = 0
        Me.picGraph03.TabStop = False
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileToolStripMenuItem, Me.MnuReportToolStripMenuItem, Me.MnuSettingsToolStripMenuItem, Me.MnuDeviceToolStripMenuItem, Me.MnuHelpToolStripMenuItem, Me.MnuAddOnToolStripMenuItem})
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
        Me.MnuSettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCOMPortToolStripMenuItem, Me.MnuLanguageToolStripMenuItem, Me.MnuTemperatureToolStripMenuItem, Me.MunUnitsToolStripMenuItem})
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
        'MunUnitsToolStripMenuItem
        '
        Me.MunUnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMetricToolStripMenuItem, Me.MnuImperialToolStripMenuItem})
        Me.MunUnitsToolStripMenuItem.Image = My.Resources.Resources.RulerHS
        Me.MunUnitsToolStripMenuItem.Name = "MunUnitsToolStripMenuItem"
        Me.MunUnitsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MunUnitsToolStripMenuItem.Text = "munUnits"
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
        'MnuDeviceToolStripMenuItem
        '
        Me.MnuDeviceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSearchDeviceToolStripMenuItem})
        Me.MnuDeviceToolStripMenuItem.Name = "MnuDeviceToolStripMenuItem"
        Me.MnuDeviceToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.MnuDeviceToolStripMenuItem.Text = "mnuDevice"
        '
        'MnuSearchDeviceToolStripMenuItem
        '
        Me.MnuSearchDeviceToolStripMenuItem.Image = My.Resources.Resources.search16x16
        Me.MnuSearchDeviceToolStripMenuItem.Name = "MnuSearchDeviceToolStripMenuItem"
        Me.MnuSearchDeviceToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.MnuSearchDeviceToolStripMenuItem.Text = "mnuSearchDevice"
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
        'lblLED_RX1
        '
        Me.lblLED_RX1.AutoSize = True
        Me.lblLED_RX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLED_RX1.Location = New System.Drawing.Point(35, 472)
        Me.lblLED_RX1.Name = "lblLED_RX1"
        Me.lblLED_RX1.Size = New System.Drawing.Size(49, 13)
        Me.lblLED_RX1.TabIndex = 78
        Me.lblLED_RX1.Text = "Empfang"
        '
        'lblSerialDeviceD
        '
        Me.lblSerialDeviceD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDeviceD.Location = New System.Drawing.Point(450, 471)
        Me.lblSerialDeviceD.Name = "lblSerialDeviceD"
        Me.lblSerialDeviceD.Size = New System.Drawing.Size(149, 13)
        Me.lblSerialDeviceD.TabIndex = 81
        Me.lblSerialDeviceD.Text = "Seriennummer"
        Me.lblSerialDeviceD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSerialDevice
        '
        Me.lblSerialDevice.BackColor = System.Drawing.Color.White
        Me.lblSerialDevice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSerialDevice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialDevice.Location = New System.Drawing.Point(605, 469)
        Me.lblSerialDevice.Name = "lblSerialDevice"
        Me.lblSerialDevice.Size = New System.Drawing.Size(87, 18)
        Me.lblSerialDevice.TabIndex = 80
        Me.lblSerialDevice.Text = "0"
        Me.lblSerialDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'tmrAutoSend
        '
        Me.tmrAutoSend.Enabled = True
        Me.tmrAutoSend.Interval = 750
        Me.tmrAutoSend.Tag = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(832, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Position Label3. Don't move it!"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(832, 675)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "Position Label2. Don't move it!"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(5, 675)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Position Label1. Don't move it!"
        Me.Label1.Visible = False
        '
        'fraCustomer
        '
        Me.fraCustomer.Controls.Add(Me.lblProgressBarWait)
        Me.fraCustomer.Controls.Add(Me.objProgressBarWait)
        Me.fraCustomer.Controls.Add(Me.TabControl1)
        Me.fraCustomer.Controls.Add(Me.picLED_RX)
        Me.fraCustomer.Controls.Add(Me.lblLED_RX1)
        Me.fraCustomer.Controls.Add(Me.lblSerialDevice)
        Me.fraCustomer.Controls.Add(Me.lblSerialDeviceD)
        Me.fraCustomer.Location = New System.Drawing.Point(5, 27)
        Me.fraCustomer.Name = "fraCustomer"
        Me.fraCustomer.Size = New System.Drawing.Size(699, 491)
        Me.fraCustomer.TabIndex = 86
        '
        'lblProgressBarWait
        '
        Me.lblProgressBarWait.AutoSize = True
        Me.lblProgressBarWait.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProgressBarWait.Location = New System.Drawing.Point(179, 612)
        Me.lblProgressBarWait.Name = "lblProgressBarWait"
        Me.lblProgressBarWait.Size = New System.Drawing.Size(96, 13)
        Me.lblProgressBarWait.TabIndex = 83
        Me.lblProgressBarWait.Text = "lblProgressBarWait"
        '
        'objProgressBarWait
        '
        Me.objProgressBarWait.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.objProgressBarWait.Location = New System.Drawing.Point(182, 638)
        Me.objProgressBarWait.MarqueeAnimationSpeed = 20
        Me.objProgressBarWait.Name = "objProgressBarWait"
        Me.objProgressBarWait.Size = New System.Drawing.Size(385, 23)
        Me.objProgressBarWait.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.objProgressBarWait.TabIndex = 82
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(3, 474)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 77
        Me.picLED_RX.TabStop = False
        '
        'picHelpMnu
        '
        Me.picHelpMnu.Location = New System.Drawing.Point(961, 79)
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.picHelpMnu.Size = New System.Drawing.Size(37, 28)
        Me.picHelpMnu.TabIndex = 87
        Me.picHelpMnu.TabStop = False
        '
        'frmM07HTMSDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 519)
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.fraCustomer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmM07HTMSDisplay"
        Me.Text = "frmM07HTMSDisplay"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraStatus01LSN.ResumeLayout(False)
        Me.fraStatus01LSN.PerformLayout()
        CType(Me.picLSNready01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLSN_Fault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLSN_Power01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLSN_LEDPower01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLSN_LEDFault01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraStatus01.ResumeLayout(False)
        Me.fraStatus01.PerformLayout()
        CType(Me.picFault01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRoomIdent01.ResumeLayout(False)
        CType(Me.picRoomIdentE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraResetAlarm01.ResumeLayout(False)
        Me.fraTemperature01.ResumeLayout(False)
        Me.fraDetectorState01.ResumeLayout(False)
        Me.fraGraph02.ResumeLayout(False)
        CType(Me.picGraph02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirFlow01.ResumeLayout(False)
        Me.fraGauge01.ResumeLayout(False)
        Me.fraGauge01.PerformLayout()
        CType(Me.picGauge01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSmokelevel01.ResumeLayout(False)
        Me.fraGraph01.ResumeLayout(False)
        Me.fraAlarmLevel01.ResumeLayout(False)
        Me.fraAlarmLevel01.PerformLayout()
        CType(Me.picLEDAlarmLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevelLine01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAlarmPreLevel01.ResumeLayout(False)
        Me.fraAlarmPreLevel01.PerformLayout()
        CType(Me.picLEDAlarmPreLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmPreLevelLine01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlarmPreLevel01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRelays01.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.fraSwParaNr.ResumeLayout(False)
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessages.ResumeLayout(False)
        Me.fraMessages.PerformLayout()
        CType(Me.picErrWrongSensitivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrRedundancyFanActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrFirePanelInterfaceDefective, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflow05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorDusty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrProgramFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrDetectorFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrAirflowTooSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.fraSettingsAirflow.ResumeLayout(False)
        Me.fraFanVoltage.ResumeLayout(False)
        Me.fraFanVoltage.PerformLayout()
        CType(Me.numFanVoltageUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirPressure.ResumeLayout(False)
        CType(Me.numAirPressureUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraGeoHeight.ResumeLayout(False)
        Me.fraGeoHeight.PerformLayout()
        CType(Me.numGeoHeightUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAirflowInitActive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSettings.ResumeLayout(False)
        CType(Me.numSensitivityUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMainAlarmRoomIdent.ResumeLayout(False)
        Me.fraMainAlarmRoomIdent.PerformLayout()
        Me.fraAlarmPreLevel.ResumeLayout(False)
        Me.fraAlarmPreLevel.PerformLayout()
        CType(Me.numAlarmPreLevelUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRoomIdent.ResumeLayout(False)
        Me.fraRoomIdent.PerformLayout()
        Me.fraFaultLatch.ResumeLayout(False)
        Me.fraFaultLatch.PerformLayout()
        Me.fraFaultDelay.ResumeLayout(False)
        Me.fraFaultDelay.PerformLayout()
        CType(Me.numFaultDelayMinutesUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFaultDelaySecondsUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraLogicSens.ResumeLayout(False)
        Me.fraLogicSens.PerformLayout()
        Me.fraDynamicAirflow.ResumeLayout(False)
        Me.fraDynamicAirflow.PerformLayout()
        CType(Me.numAlarmDelayUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAirflowThreshold.ResumeLayout(False)
        Me.fraAirflowThreshold.PerformLayout()
        CType(Me.numAirflowThresholdUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.picInfoLearn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesLegendRoomIdent04.ResumeLayout(False)
        CType(Me.picLegFireAreaDetected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegEstablishedTransportInvalid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegFireAreaNotDetected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegEstablishedTransportTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegNotEstablishedTransportTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRoomIdent04.ResumeLayout(False)
        Me.fraRoomIdent04.PerformLayout()
        Me.fraRoomIdentTest04.ResumeLayout(False)
        Me.fraRoomIdentTest04.PerformLayout()
        Me.fraRoomIdentExtIndicatorTest04.ResumeLayout(False)
        CType(Me.picIntakeFanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBlowOutFanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBlowOutTimeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitanusDeviceLearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFireAreaA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFireAreaB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFireAreaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFireAreaD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFireAreaE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeALearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeBLearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeCLearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeDLearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeELearn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentGraph_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentGraph_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentGraph_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentGraph_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTransportTimeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTransportTimeE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTransportTimeD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTransportTimeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTransportTimeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPreSelectionTimeMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrainingModeActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMeasuringActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPreSelectionTimeSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIntakeFan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBlowOutFan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBlowOutTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAirSamplingAmountOf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitanusDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLineTransportTimeE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomIdentGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraGraph03.ResumeLayout(False)
        CType(Me.picGraph03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.fraCustomer.ResumeLayout(False)
        Me.fraCustomer.PerformLayout()
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
