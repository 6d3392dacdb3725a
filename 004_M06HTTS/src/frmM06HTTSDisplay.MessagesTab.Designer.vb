Partial Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM06HTTSDisplay))
        '
        'picErrAirPressure02
        '
        Me.picErrAirPressure02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrAirPressure02.Location = New System.Drawing.Point(31, 89)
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
        Me.picErrProgramFault02.Location = New System.Drawing.Point(31, 46)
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
        Me.lblErrDetectorFault02.Location = New System.Drawing.Point(63, 23)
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
        Me.picErrDetectorFault02.Location = New System.Drawing.Point(31, 24)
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
        Me.lblErrAirflowLimit02.Location = New System.Drawing.Point(381, 45)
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
        Me.picErrAirflowLimit02.Location = New System.Drawing.Point(349, 46)
        Me.picErrAirflowLimit02.Name = "picErrAirflowLimit02"
        Me.picErrAirflowLimit02.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit02.TabIndex = 24
        Me.picErrAirflowLimit02.TabStop = False
        '
        'fraMessagesMainboard
        '
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardCutOffFault)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardCutOffFault)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardCommonError)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardCommonError)
        Me.fraMessagesMainboard.Controls.Add(Me.lblErrMainboardComFault)
        Me.fraMessagesMainboard.Controls.Add(Me.picErrMainboardComFault)
        Me.fraMessagesMainboard.Location = New System.Drawing.Point(8, 8)
        Me.fraMessagesMainboard.Name = "fraMessagesMainboard"
        Me.fraMessagesMainboard.Size = New System.Drawing.Size(671, 65)
        Me.fraMessagesMainboard.TabIndex = 86
        Me.fraMessagesMainboard.TabStop = False
        Me.fraMessagesMainboard.Text = "Grundplatine"
        '
        'lblErrMainboardCutOffFault
        '
        Me.lblErrMainboardCutOffFault.AutoSize = True
        Me.lblErrMainboardCutOffFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardCutOffFault.Location = New System.Drawing.Point(381, 21)
        Me.lblErrMainboardCutOffFault.Name = "lblErrMainboardCutOffFault"
        Me.lblErrMainboardCutOffFault.Size = New System.Drawing.Size(101, 13)
        Me.lblErrMainboardCutOffFault.TabIndex = 47
        Me.lblErrMainboardCutOffFault.Text = "Abschaltlinie gestört"
        '
        'picErrMainboardCutOffFault
        '
        Me.picErrMainboardCutOffFault.BackColor = System.Drawing.Color.White
        Me.picErrMainboardCutOffFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picErrMainboardCutOffFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picErrMainboardCutOffFault.Location = New System.Drawing.Point(349, 22)
        Me.picErrMainboardCutOffFault.Name = "picErrMainboardCutOffFault"
        Me.picErrMainboardCutOffFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardCutOffFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardCutOffFault.TabIndex = 46
        Me.picErrMainboardCutOffFault.TabStop = False
        '
        'lblErrMainboardCommonError
        '
        Me.lblErrMainboardCommonError.AutoSize = True
        Me.lblErrMainboardCommonError.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrMainboardCommonError.Location = New System.Drawing.Point(63, 43)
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
        Me.picErrMainboardCommonError.Location = New System.Drawing.Point(31, 44)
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
        Me.lblErrMainboardComFault.Location = New System.Drawing.Point(63, 21)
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
        Me.picErrMainboardComFault.Location = New System.Drawing.Point(31, 22)
        Me.picErrMainboardComFault.Name = "picErrMainboardComFault"
        Me.picErrMainboardComFault.Size = New System.Drawing.Size(26, 10)
        Me.picErrMainboardComFault.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrMainboardComFault.TabIndex = 42
        Me.picErrMainboardComFault.TabStop = False
        '
        'fraMessagesReset
        '
        Me.fraMessagesReset.Controls.Add(Me.btnMessagesReset)
        Me.fraMessagesReset.Location = New System.Drawing.Point(516, 313)
        Me.fraMessagesReset.Name = "fraMessagesReset"
        Me.fraMessagesReset.Size = New System.Drawing.Size(163, 59)
        Me.fraMessagesReset.TabIndex = 39
        Me.fraMessagesReset.TabStop = False
        Me.fraMessagesReset.Text = "Gespeicherte Meldungen"
        '
        'btnMessagesReset
        '
        Me.btnMessagesReset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMessagesReset.Location = New System.Drawing.Point(35, 22)
        Me.btnMessagesReset.Name = "btnMessagesReset"
        Me.btnMessagesReset.Size = New System.Drawing.Size(100, 25)
        Me.btnMessagesReset.TabIndex = 30
        Me.btnMessagesReset.Text = "Rückstellen"
        Me.btnMessagesReset.UseVisualStyleBackColor = True
        '
        'fraMessagesLegend
        '
        Me.fraMessagesLegend.Controls.Add(Me.lblErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrSavLegend)
        Me.fraMessagesLegend.Controls.Add(Me.lblErrActLegend)
        Me.fraMessagesLegend.Controls.Add(Me.picErrActLegend)
        Me.fraMessagesLegend.Location = New System.Drawing.Point(8, 313)
        Me.fraMessagesLegend.Name = "fraMessagesLegend"
        Me.fraMessagesLegend.Size = New System.Drawing.Size(502, 59)
        Me.fraMessagesLegend.TabIndex = 38
        Me.fraMessagesLegend.TabStop = False
        Me.fraMessagesLegend.Text = "Legende"
        '
        'lblErrSavLegend
        '
        Me.lblErrSavLegend.AutoSize = True
        Me.lblErrSavLegend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrSavLegend.Location = New System.Drawing.Point(381, 28)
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
        Me.picErrSavLegend.Location = New System.Drawing.Point(349, 29)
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
        Me.lblErrActLegend.Location = New System.Drawing.Point(63, 28)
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
        Me.picErrActLegend.Location = New System.Drawing.Point(31, 29)
        Me.picErrActLegend.Name = "picErrActLegend"
        Me.picErrActLegend.Size = New System.Drawing.Size(26, 10)
        Me.picErrActLegend.TabIndex = 26
        Me.picErrActLegend.TabStop = False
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
        Me.fraMessagesDetector01.Location = New System.Drawing.Point(8, 79)
        Me.fraMessagesDetector01.Name = "fraMessagesDetector01"
        Me.fraMessagesDetector01.Size = New System.Drawing.Size(671, 111)
        Me.fraMessagesDetector01.TabIndex = 37
        Me.fraMessagesDetector01.TabStop = False
        Me.fraMessagesDetector01.Text = "Detektormodul 1"
        '
        'lblErrDetectorComFault01
        '
        Me.lblErrDetectorComFault01.AutoSize = True
        Me.lblErrDetectorComFault01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrDetectorComFault01.Location = New System.Drawing.Point(381, 23)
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
        Me.picErrDetectorComFault01.Location = New System.Drawing.Point(349, 24)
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
        Me.lblErrAirflowTooSmall01.Location = New System.Drawing.Point(381, 88)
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
        Me.picErrAirflowTooSmall01.Location = New System.Drawing.Point(349, 89)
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
        Me.lblErrAirflowTooLarge01.Location = New System.Drawing.Point(381, 67)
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
        Me.picErrAirflowTooLarge01.Location = New System.Drawing.Point(349, 68)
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
        Me.lblErrDetectorDusty01.Location = New System.Drawing.Point(63, 67)
        Me.lblErrDetectorDusty01.Name = "lblErrDetectorDusty01"
        Me.lblErrDetectorDusty01.Size = New System.Drawing.Size(136, 13)
        Me.lblErrDetectorDusty01.TabIndex = 40
        Me.lblErrDetectorDusty01.Text = "Detektormodul verschmutzt"
        '
        'lblErrAirPressure01
        '
        Me.lblErrAirPressure01.AutoSize = True
        Me.lblErrAirPressure01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblErrAirPressure01.Location = New System.Drawing.Point(63, 88)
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
        Me.picErrDetectorDusty01.Location = New System.Drawing.Point(31, 68)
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
        Me.lblErrProgramFault01.Location = New System.Drawing.Point(63, 45)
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
        Me.picErrAirPressure01.Location = New System.Drawing.Point(31, 89)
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
        Me.picErrProgramFault01.Location = New System.Drawing.Point(31, 46)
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
        Me.lblErrDetectorFault01.Location = New System.Drawing.Point(63, 23)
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
        Me.picErrDetectorFault01.Location = New System.Drawing.Point(31, 24)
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
        Me.lblErrAirflowLimit01.Location = New System.Drawing.Point(381, 45)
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
        Me.picErrAirflowLimit01.Location = New System.Drawing.Point(349, 46)
        Me.picErrAirflowLimit01.Name = "picErrAirflowLimit01"
        Me.picErrAirflowLimit01.Size = New System.Drawing.Size(26, 10)
        Me.picErrAirflowLimit01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picErrAirflowLimit01.TabIndex = 24
        Me.picErrAirflowLimit01.TabStop = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(1050, 30)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(435, 405)
        Me.TabControl2.TabIndex = 85
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.fraRelaysTempTP4)
        Me.TabPage6.Controls.Add(Me.Label11)
        Me.TabPage6.Controls.Add(Me.fraResetAlarmTemp)
        Me.TabPage6.Controls.Add(Me.fraTemperatureTemp)
        Me.TabPage6.Controls.Add(Me.fraRelaysTemp)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(427, 379)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'fraRelaysTempTP4
        '
        Me.fraRelaysTempTP4.Controls.Add(Me.lblRelayAlarmPreTempTP4)
        Me.fraRelaysTempTP4.Controls.Add(Me.lblRelayAlarmMainTempTP4)
        Me.fraRelaysTempTP4.Controls.Add(Me.lblRelayFaultTempTP4)
        Me.fraRelaysTempTP4.Location = New System.Drawing.Point(221, 133)
        Me.fraRelaysTempTP4.Name = "fraRelaysTempTP4"
        Me.fraRelaysTempTP4.Size = New System.Drawing.Size(183, 109)
        Me.fraRelaysTempTP4.TabIndex = 134
        Me.fraRelaysTempTP4.TabStop = False
        Me.fraRelaysTempTP4.Text = "Relaiszustände"
        '
        'lblRelayAlarmPreTempTP4
        '
        Me.lblRelayAlarmPreTempTP4.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmPreTempTP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmPreTempTP4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmPreTempTP4.Location = New System.Drawing.Point(49, 50)
        Me.lblRelayAlarmPreTempTP4.Name = "lblRelayAlarmPreTempTP4"
        Me.lblRelayAlarmPreTempTP4.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmPreTempTP4.TabIndex = 135
        Me.lblRelayAlarmPreTempTP4.Text = "Voralarm"
        Me.lblRelayAlarmPreTempTP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayAlarmMainTempTP4
        '
        Me.lblRelayAlarmMainTempTP4.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMainTempTP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMainTempTP4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMainTempTP4.Location = New System.Drawing.Point(49, 24)
        Me.lblRelayAlarmMainTempTP4.Name = "lblRelayAlarmMainTempTP4"
        Me.lblRelayAlarmMainTempTP4.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMainTempTP4.TabIndex = 19
        Me.lblRelayAlarmMainTempTP4.Text = "Hauptalarm"
        Me.lblRelayAlarmMainTempTP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayFaultTempTP4
        '
        Me.lblRelayFaultTempTP4.BackColor = System.Drawing.Color.White
        Me.lblRelayFaultTempTP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFaultTempTP4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFaultTempTP4.Location = New System.Drawing.Point(49, 76)
        Me.lblRelayFaultTempTP4.Name = "lblRelayFaultTempTP4"
        Me.lblRelayFaultTempTP4.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFaultTempTP4.TabIndex = 22
        Me.lblRelayFaultTempTP4.Text = "Störung"
        Me.lblRelayFaultTempTP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(32, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(183, 56)
        Me.Label11.TabIndex = 133
        Me.Label11.Text = "NOTE: This tab-page is used as design-template only!"
        '
        'fraResetAlarmTemp
        '
        Me.fraResetAlarmTemp.Controls.Add(Me.btnResetAlarmTemp)
        Me.fraResetAlarmTemp.Location = New System.Drawing.Point(32, 248)
        Me.fraResetAlarmTemp.Name = "fraResetAlarmTemp"
        Me.fraResetAlarmTemp.Size = New System.Drawing.Size(183, 59)
        Me.fraResetAlarmTemp.TabIndex = 132
        Me.fraResetAlarmTemp.TabStop = False
        Me.fraResetAlarmTemp.Text = "Alarm und Störung"
        '
        'btnResetAlarmTemp
        '
        Me.btnResetAlarmTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnResetAlarmTemp.Location = New System.Drawing.Point(43, 21)
        Me.btnResetAlarmTemp.Name = "btnResetAlarmTemp"
        Me.btnResetAlarmTemp.Size = New System.Drawing.Size(100, 25)
        Me.btnResetAlarmTemp.TabIndex = 31
        Me.btnResetAlarmTemp.Text = "Rückstellen"
        Me.btnResetAlarmTemp.UseVisualStyleBackColor = True
        '
        'fraTemperatureTemp
        '
        Me.fraTemperatureTemp.Controls.Add(Me.lblTemperatureTemp)
        Me.fraTemperatureTemp.Location = New System.Drawing.Point(32, 313)
        Me.fraTemperatureTemp.Name = "fraTemperatureTemp"
        Me.fraTemperatureTemp.Size = New System.Drawing.Size(183, 59)
        Me.fraTemperatureTemp.TabIndex = 131
        Me.fraTemperatureTemp.TabStop = False
        Me.fraTemperatureTemp.Text = "Luftstrom-Temperatur"
        '
        'lblTemperatureTemp
        '
        Me.lblTemperatureTemp.BackColor = System.Drawing.Color.White
        Me.lblTemperatureTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperatureTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTemperatureTemp.Location = New System.Drawing.Point(49, 26)
        Me.lblTemperatureTemp.Name = "lblTemperatureTemp"
        Me.lblTemperatureTemp.Size = New System.Drawing.Size(87, 18)
        Me.lblTemperatureTemp.TabIndex = 13
        Me.lblTemperatureTemp.Text = "0,0 °C"
        Me.lblTemperatureTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fraRelaysTemp
        '
        Me.fraRelaysTemp.Controls.Add(Me.lblRelayAlarmMainTemp)
        Me.fraRelaysTemp.Controls.Add(Me.lblRelayFaultTemp)
        Me.fraRelaysTemp.Location = New System.Drawing.Point(32, 133)
        Me.fraRelaysTemp.Name = "fraRelaysTemp"
        Me.fraRelaysTemp.Size = New System.Drawing.Size(183, 109)
        Me.fraRelaysTemp.TabIndex = 130
        Me.fraRelaysTemp.TabStop = False
        Me.fraRelaysTemp.Text = "Relaiszustände"
        '
        'lblRelayAlarmMainTemp
        '
        Me.lblRelayAlarmMainTemp.BackColor = System.Drawing.Color.White
        Me.lblRelayAlarmMainTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayAlarmMainTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayAlarmMainTemp.Location = New System.Drawing.Point(49, 31)
        Me.lblRelayAlarmMainTemp.Name = "lblRelayAlarmMainTemp"
        Me.lblRelayAlarmMainTemp.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayAlarmMainTemp.TabIndex = 19
        Me.lblRelayAlarmMainTemp.Text = "Hauptalarm"
        Me.lblRelayAlarmMainTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRelayFaultTemp
        '
        Me.lblRelayFaultTemp.BackColor = System.Drawing.Color.White
        Me.lblRelayFaultTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRelayFaultTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRelayFaultTemp.Location = New System.Drawing.Point(49, 68)
        Me.lblRelayFaultTemp.Name = "lblRelayFaultTemp"
        Me.lblRelayFaultTemp.Size = New System.Drawing.Size(87, 18)
        Me.lblRelayFaultTemp.TabIndex = 22
        Me.lblRelayFaultTemp.Text = "Störung"
        Me.lblRelayFaultTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLED_RX
        '
        Me.picLED_RX.BackColor = System.Drawing.Color.White
        Me.picLED_RX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLED_RX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picLED_RX.Location = New System.Drawing.Point(12, 446)
        Me.picLED_RX.Name = "picLED_RX"
        Me.picLED_RX.Size = New System.Drawing.Size(26, 10)
        Me.picLED_RX.TabIndex = 82
        Me.picLED_RX.TabStop = False
        '
        'picHelpMnu
        '
        Me.picHelpMnu.Location = New System.Drawing.Point(1007, 30)
        Me.picHelpMnu.Name = "picHelpMnu"
        Me.picHelpMnu.Size = New System.Drawing.Size(37, 28)
        Me.picHelpMnu.TabIndex = 88
        Me.picHelpMnu.TabStop = False
        '
        'frmM06HTTSDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 467)
        Me.Controls.Add(Me.picHelpMnu)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblLED_RX1)
        Me.Controls.Add(Me.picLED_RX)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmM06HTTSDisplay"
        Me.Text = "frmM06HTTSDisplay"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraResetAlarm01.ResumeLayout(False)
        Me.fraTemperature01.ResumeLayout(False)
        Me.fraRelays01.ResumeLayout(False)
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
        CType(Me.picLEDSwitchOff01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchOff01, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.fraSoftwareMainbord01.ResumeLayout(False)
        Me.fraDetector01.ResumeLayout(False)
        Me.fraDetector01.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_9_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_8_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_7_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_6_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_5_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_4_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_0_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_3_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_2_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_1_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.fraStatus02.ResumeLayout(False)
        Me.fraStatus02.PerformLayout()
        CType(Me.picLEDSwitchOff02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchOff02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFault02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDPower02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLEDFault02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRelays02.ResumeLayout(False)
        Me.fraResetAlarm02.ResumeLayout(False)
        Me.fraTemperature02.ResumeLayout(False)
        Me.fraAirFlow02.ResumeLayout(False)
        Me.fraGauge02.ResumeLayout(False)
        Me.fraGauge02.PerformLayout()
        CType(Me.picGauge02, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabPage4.ResumeLayout(False)
        Me.fraSoftwareMainbord02.ResumeLayout(False)
        Me.fraDetector02.ResumeLayout(False)
        Me.fraDetector02.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_9_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_8_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_7_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_6_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_5_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_4_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_0_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_3_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_2_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDIL_1_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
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
        Me.fraMessagesMainboard.ResumeLayout(False)
        Me.fraMessagesMainboard.PerformLayout()
        CType(Me.picErrMainboardCutOffFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardCommonError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrMainboardComFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMessagesReset.ResumeLayout(False)
        Me.fraMessagesLegend.ResumeLayout(False)
        Me.fraMessagesLegend.PerformLayout()
        CType(Me.picErrSavLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picErrActLegend, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.fraRelaysTempTP4.ResumeLayout(False)
        Me.fraResetAlarmTemp.ResumeLayout(False)
        Me.fraTemperatureTemp.ResumeLayout(False)
        Me.fraRelaysTemp.ResumeLayout(False)
        CType(Me.picLED_RX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
