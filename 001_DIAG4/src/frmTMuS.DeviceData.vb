' Copies the current device state held in the shared gclsTMuSData object onto the controls of the
' frmTMuS diagnostic form. ShowCommand04 fills in the LEDs, relay outputs, bargraphs, airflow
' gauge, measured values, parameters and the three fault frames. ShowCommand05 groups the
' pattern-detection history into fire and illusion lists. Both methods only read gclsTMuSData and
' write controls, so they expect the data object to be filled before they are called. Each returns
' gERR_NO when it finishes and gERR_OW_ERR if any exception occurs.
Imports ixritia.FS.Hardware.MS.M01HTPS
Imports DIAG4.clsTMuSData

Partial Public Class frmTMuS
    Inherits Form

    ''' <summary>
    ''' Refreshes the main status page from gclsTMuSData in one pass, working from top to bottom. An
    ''' exception at any step jumps to the Catch, so controls updated before that step keep their
    ''' new values and the rest keep their old ones. The bargraph and gauge are redrawn only when
    ''' their integer value changes, which is why their last drawn values are kept between calls.
    ''' </summary>
    Private Function ShowCommand04() As Integer
        ' Static locals in an instance method keep their values per form instance across calls.
        ' Each one holds the last value drawn on its graph. Because they start at 0, a first
        ' reading of 0 does not trigger a redraw.
        Static lngPercentLevel_prev As Integer = 0
        Static lngPercentDetector_prev As Integer = 0
        Static lngGaugePercent1_prev As Integer = 0
        Dim bError As Boolean
        Dim i As Integer
        Dim lngGaugePercent1 As Integer

        Try

            With gclsTMuSData

                'Device specific Configuration
                DeviceConfig()

                'LED status parameters
                Select Case .LedPower
                    ' Each LED value is matched against the known constants. A value that matches
                    ' no case leaves the picture box at whatever colour it had before.
                    Case clsTMuSData.LED_OFF : Me.picLEDPower.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDPower.BackColor = Color.Lime
                    Case 1 : Me.picLEDPower.BackColor = Color.Lime
                End Select

                Select Case .LedIllusion
                    Case clsTMuSData.LED_OFF : Me.picLEDIllusion.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDIllusion.BackColor = Color.Yellow
                End Select

                Select Case .LedFault
                    Case clsTMuSData.LED_OFF : Me.picLEDFault.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDFault.BackColor = Color.Yellow
                End Select

                Select Case .LedAlarm
                    Case clsTMuSData.LED_OFF : Me.picLEDAlarmLevel.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDAlarmLevel.BackColor = Color.Red
                End Select

                Select Case .LedPreAlarm
                    Case clsTMuSData.LED_OFF : Me.picLEDAlarmPreLevel.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDAlarmPreLevel.BackColor = Color.Red
                End Select

                Select Case .LedInfoAlarm
                    Case clsTMuSData.LED_OFF : Me.picLEDAlarmInfoLevel.BackColor = Color.White
                    Case clsTMuSData.LED_NORMAL_ON : Me.picLEDAlarmInfoLevel.BackColor = Color.Red
                End Select

                'Logic outputs
                If .RelayStateIllusion Then
                    ' Relay states only switch between a highlight colour and white. The alarm
                    ' relay also inverts its text colour so the label stays readable on red.
                    Me.lblRelaySignal.BackColor = Color.Yellow
                Else
                    Me.lblRelaySignal.BackColor = Color.White
                End If

                If .RelayStateFault Then
                    Me.lblRelayFault.BackColor = Color.Yellow
                Else
                    Me.lblRelayFault.BackColor = Color.White
                End If

                If .RelayStateAlarm Then
                    Me.lblRelayAlarmMain.BackColor = Color.Red
                    Me.lblRelayAlarmMain.ForeColor = Color.White
                Else
                    Me.lblRelayAlarmMain.BackColor = Color.White
                    Me.lblRelayAlarmMain.ForeColor = Color.Black
                End If

                'Bargraph 1 (Smokelevel)
                mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.ObsBargraph, 0, 100)

                'redraw Bargraph only of value has changed
                If mclsGraph01.BargraphPercentValue <> lngPercentLevel_prev Then
                    ' The previous value is stored before drawing, so the next call compares
                    ' against what is now on screen.
                    lngPercentLevel_prev = mclsGraph01.BargraphPercentValue
                    mclsGraph01.Bargraph(Me.picGraph01, mclsGraph01.BargraphPercentValue)
                End If

                'additional text info (Smokelevel)
                If Not Single.IsNaN(.ObsValue) And Not Single.IsInfinity(.ObsValue) Then
                    ' The imperial menu item decides the unit on every refresh, so toggling it
                    ' takes effect on the next call without any other step.
                    If MnuImperialToolStripMenuItem.Checked Then
                        Me.lblSmokelevel.Text = ObsConverter(.ObsValue, False) & " " & UnitPercentPerFeet
                    Else
                        Me.lblSmokelevel.Text = Format(.ObsValue, "#0.000") & " " & UnitPercentPerMeter
                    End If
                Else
                    ' NaN or infinite readings show a fixed placeholder text in place of a number.
                    ' The same check appears for each measured value below.
                    Me.lblSmokelevel.Text = maText(194)
                End If

                'Gauge 1 (Airflow, Percent)
                If .AdjAirflowLimit <> 0 Then
                    ' The gauge scale is symmetric around zero: the upper label shows the limit,
                    ' the middle shows 0 and the lower shows the negated limit. For example, a
                    ' limit of 20 gives 20, 0 and -20.
                    Me.lblGauge01_2.Text = .AdjAirflowLimit & " " & maText(173)
                    Me.lblGauge01_1.Text = "0 " & maText(173)
                    Me.lblGauge01_0.Text = (.AdjAirflowLimit * (-1)) & " " & maText(173)

                    If Not Single.IsNaN(.AirflowPercent) And Not Single.IsInfinity(.AirflowPercent) Then
                        Me.mclsGauge01.GaugePointerLeft = Color.CornflowerBlue
                        Me.mclsGauge01.GaugePointerRight = Color.DarkBlue

                        ' The reading is truncated toward zero and scaled against the limit, so a
                        ' limit of 20 maps to ±100. For example, 12.7 gives Fix 12, then 12 / 20 *
                        ' 100 = 60, and -12.7 gives -60. The outer check that the limit is not 0
                        ' keeps this division from producing an infinite value that CInt could not
                        ' convert.
                        lngGaugePercent1 = CInt(Fix(.AirflowPercent) / .AdjAirflowLimit * 100)

                        'redraw Gauge only of value has changed
                        If lngGaugePercent1 <> lngGaugePercent1_prev Then
                            lngGaugePercent1_prev = lngGaugePercent1
                            mclsGauge01.Gauge(Me.picGauge01, lngGaugePercent1)
                        End If
                    Else
                        ' An invalid reading draws the pointer at 0 in yellow and gold on every
                        ' call, bypassing the changed-value check.
                        Me.mclsGauge01.GaugePointerLeft = Color.Yellow
                        Me.mclsGauge01.GaugePointerRight = Color.Gold
                        Me.mclsGauge01.Gauge(Me.picGauge01, 0)
                    End If
                Else
                    Me.lblGauge01_2.Text = maText(194)
                    Me.lblGauge01_1.Text = "0 " & maText(173)
                    Me.lblGauge01_0.Text = maText(194)

                    ' With no airflow limit there is no scale to show, so both end labels get the
                    ' placeholder and the gauge is drawn at 0 in the warning colours.
                    Me.mclsGauge01.GaugePointerLeft = Color.Yellow
                    Me.mclsGauge01.GaugePointerRight = Color.Gold
                    Me.mclsGauge01.Gauge(Me.picGauge01, 0)
                End If

                'additional text info (Airflow, Percent)
                If Not Single.IsNaN(.AirflowPercent) And Not Single.IsInfinity(.AirflowPercent) Then
                    ' Fix drops the fraction toward zero, so 12.7 is shown as 12 and -3.9 as -3.
                    Me.lblAirFlow01.Text = Fix(.AirflowPercent) & " " & maText(173)
                Else
                    Me.lblAirFlow01.Text = maText(194)
                End If

                'additional text info (Airflow, m/s)
                If Not Single.IsNaN(.AirflowValue) And Not Single.IsInfinity(.AirflowValue) Then
                    If MnuImperialToolStripMenuItem.Checked Then
                        ' In imperial mode the speed goes through the conversion helper, and the
                        ' unit text is written out literally here rather than taken from maText.
                        Me.lblAirFlow_ms.Text = MeterPerSecond2FeetPerSeconds(.AirflowValue) & " ft/s"
                    Else
                        Me.lblAirFlow_ms.Text = Format(.AirflowValue, "#0.0") & " " & maText(188)
                    End If
                Else
                    Me.lblAirFlow_ms.Text = maText(194)
                End If

                'additional text info (Temperature)
                If Not Single.IsNaN(.AirflowTemperature) And Not Single.IsInfinity(.AirflowTemperature) Then
                    If MnuFahrenheitToolStripMenuItem.Checked Then
                        ' Temperature is converted only for display. The stored value is used as
                        ' Celsius in both branches.
                        Me.lblTemperature.Text = Celsius2Fahrenheit(.AirflowTemperature) & " " & maText(157)
                    Else
                        Me.lblTemperature.Text = Format(.AirflowTemperature, "#0.0") & " " & maText(156)
                    End If
                Else
                    Me.lblTemperature.Text = maText(194)
                End If

                'Graph 2 (Detector State)
                If Not Single.IsNaN(.DetectorState) And Not Single.IsInfinity(.DetectorState) Then
                    Me.mclsGraph02.BargraphPointerLeft = Color.CornflowerBlue
                    Me.mclsGraph02.BargraphPointerRight = Color.DarkBlue
                    ' The detector state is used directly as the bargraph percentage after
                    ' truncation, without a range conversion like the one applied to the smoke
                    ' level.
                    mclsGraph02.BargraphPercentValue = CInt(Fix(.DetectorState))

                    'redraw Bargraph only of value has changed
                    If mclsGraph02.BargraphPercentValue <> lngPercentDetector_prev Then
                        lngPercentDetector_prev = mclsGraph02.BargraphPercentValue
                        mclsGraph02.Bargraph(Me.picGraph02, mclsGraph02.BargraphPercentValue)
                    End If

                    Me.lblDetectorState01.Text = Fix(.DetectorState) & " " & maText(173)
                Else
                    Me.mclsGraph02.BargraphPointerLeft = Color.White
                    Me.mclsGraph02.BargraphPointerRight = Color.WhiteSmoke
                    ' An invalid state resets the graph to 0 on the 0–100 scale with pale pointer
                    ' colours. It redraws every call and does not update lngPercentDetector_prev.
                    mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(0, 0, 100)
                    mclsGraph02.Bargraph(Me.picGraph02, mclsGraph02.BargraphPercentValue)

                    Me.lblDetectorState01.Text = maText(194)
                End If

                'device informations
                Me.lblPowerSupply.Text = .DeviceVoltage & " " & maText(192).Substring(0, 1)
                ' The detected pattern code is turned into display text by mclsPlt.
                Me.lblAnalysis.Text = mclsPlt.GetPltString(.PatternDetected)

                'General Paramater section
                If MnuImperialToolStripMenuItem.Checked Then
                    ' Sensitivity is shown converted in imperial mode and as stored otherwise. The
                    ' unit label is set to match in both cases.
                    Me.lblSensitivity.Text = ObsConverter(CSng(.AdjSensitivity), False)
                    Me.lblSensitivityU.Text = UnitPercentPerFeet
                Else
                    Me.lblSensitivity.Text = .AdjSensitivity
                    Me.lblSensitivityU.Text = UnitPercentPerMeter
                End If

                'show pre alarm level (alarm delay Sensitivity + x%) on Bargraph
                Me.lblGraph01_10.Text = Me.lblSensitivity.Text & " " & Me.lblSensitivityU.Text

                ' Raw parameter values are written straight into the labels through implicit
                ' conversion to String.
                Me.lblAlarmDelay.Text = .AdjAlarmDelay
                Me.lblAnalysisLevel.Text = .AdjAnalysisLimit
                Me.lblAirflowThreshold.Text = .AdjAirflowLimit

                ' The fault delay is kept in seconds and split for display with integer division
                ' and remainder. For example, 150 gives 2 minutes and 30 seconds.
                Me.lblFaultDelayMinutes.Text = .AdjFaultDelay \ 60
                Me.lblFaultDelaySeconds.Text = .AdjFaultDelay Mod 60
                Me.chkFaultLatch.Checked = .AdjFaultLatch

                'General Paramater LOGIC section
                Me.chkLogicSens.Checked = .AdjLogicSens

                'General Paramater FLOW section
                Me.chkDynamicAirflow.Checked = .AdjDynamicAirflow

                'Pattern Detection Status
                Me.chkPatternDetection.Checked = .AdjPatternDetection
                ' The permanent flag is shown separately from the current on/off state.
                Me.chkPatternDetectionPerm.Checked = .AdjPatternDetectionPerm

                'Fire Pattern Detection
                If .DeviceHasPatternDetection And .AdjPatternDetectionPerm Then
                    ' Label and picture visibility follow the same condition, so they always
                    ' appear and disappear together.
                    Me.lblPatternDetectionOff.Visible = Not .AdjPatternDetection
                    Me.picPatternDetectionOff.Visible = Not .AdjPatternDetection

                Else
                    Me.lblPatternDetectionOff.Visible = False
                    Me.picPatternDetectionOff.Visible = False

                End If

                'Relay output module
                If .RelayModuleCount = .RelayModuleCountMin Then
                    ' The relay module box is ticked whenever the module count differs from the
                    ' minimum count, whether higher or lower.
                    Me.chkPatternRelayModul.Checked = False
                Else
                    Me.chkPatternRelayModul.Checked = True
                End If

                'Geodetic Height
                Me.lblGeoHeight.Text = CInt(.AdjAltitude)

                ' CInt rounds the altitude to the nearest whole number, with halves going to the
                ' even neighbour.
                If MnuImperialToolStripMenuItem.Checked Then
                    ' In imperial mode, the unit label is left untouched while
                    ' mbAirflowSettingsUserMode is set.
                    If Not mbAirflowSettingsUserMode Then
                        Me.lblGeoHeightU.Text = UnitMeter & " (" & Meter2Feet(.AdjAltitude) & " " & UnitFeet & ")"
                    End If
                Else
                    Me.lblGeoHeightU.Text = UnitMeter
                End If

                'Airflow Settings Section
                If Not Single.IsNaN(.AdjAirPressure) And Not Single.IsInfinity(.AdjAirPressure) Then
                    ' Air pressure gets the same NaN and infinity guard as the measured values.
                    Me.lblAirPressure.Text = .AdjAirPressure
                Else
                    Me.lblAirPressure.Text = maText(194)
                End If
                Me.lblFanLevel.Text = .AdjFanLevel

                'InfoSet Initialisation Acknoledge
                If .AirFlowInitIsRunning = 0 Then
                    ' Only a value of 0 resets the indicator to white. Any other value leaves its
                    ' colour as set elsewhere.
                    Me.picAirflowInitActive.BackColor = Color.White
                End If

                ' Each call passes one label and picture box together with the mainboard error
                ' class they report.
                Call ShowErrMessagesCommon(Me.lblErrMainboard01, Me.picErrMainboard01, clsTMuSData.EnumMainErrComClasses.Undervoltage)
                Call ShowErrMessagesCommon(Me.lblErrMainboard03, Me.picErrMainboard03, clsTMuSData.EnumMainErrComClasses.ClockNotRunning)
                Call ShowErrMessagesCommon(Me.lblErrMainboard04, Me.picErrMainboard04, clsTMuSData.EnumMainErrComClasses.AirflowSuppress)
                Call ShowErrMessagesCommon(Me.lblErrMainboard02, Me.picErrMainboard02, clsTMuSData.EnumMainErrComClasses.DetectorUncalibrated)

                'Detector settings lost
                Call ShowErrMessagesCommon(Me.lblErrMainboard05, Me.picErrMainboard05, clsTMuSData.EnumMainErrComClasses.DetectorIDChanged)

                Call ShowErrMessagesCommon(Me.lblErrMainboard06, Me.picErrMainboard06, clsTMuSData.EnumMainErrComClasses.DetectorTypeChanged)
                Call ShowErrMessagesCommon(Me.lblErrMainboard07, Me.picErrMainboard07, clsTMuSData.EnumMainErrComClasses.ParameterNumberIncompatible)

                'Detector analysis not ready
                Call ShowErrMessagesCommon(Me.lblErrMainboard09, Me.picErrMainboard09, clsTMuSData.EnumMainErrComClasses.DetectorAnalysisNotReady)

                'PCB Temperature
                Call ShowErrMessagesCommon(Me.lblErrMainboard08, Me.picErrMainboard08, clsTMuSData.EnumMainErrComClasses.PCBTemperature)

                'Sensor Chamber Temperature
                If .ErrComMainValid(EnumMainErrComClasses.SensorChamberTemperature) And .ErrComMainValid(EnumMainErrComClasses.SensorChamberMissing) Then
                    'show active faults first, saved faults at the end
                    If .ErrComMainActually(EnumMainErrComClasses.SensorChamberTemperature) Then
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberTemperature)
                    ElseIf .ErrComMainActually(EnumMainErrComClasses.SensorChamberMissing) Then
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberMissing)
                    ElseIf .ErrComMainSaved(EnumMainErrComClasses.SensorChamberTemperature) Then
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberTemperature)
                    Else
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberMissing)
                    End If
                Else
                    If .ErrComMainValid(EnumMainErrComClasses.SensorChamberTemperature) Then
                        'Temperature sensor is installed, but temperature is out of range
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberTemperature)
                    Else
                        'Temperature sensor is not installed
                        Call ShowErrMessagesCommon(Me.lblErrMainboard10, Me.picErrMainboard10, clsTMuSData.EnumMainErrComClasses.SensorChamberMissing)
                    End If
                End If

                'Messages (Fault List for Mainboard)
                bError = False
                ' The frame becomes visible if any of the first eight error classes by numeric
                ' value is valid, or if the PCB temperature or either sensor chamber class is
                ' valid.
                For i = 0 To 7
                    If gclsTMuSData.ErrComMainValid(i) Then
                        bError = True
                    End If
                Next
                If gclsTMuSData.ErrComMainValid(EnumMainErrComClasses.PCBTemperature) Then
                    bError = True
                End If
                If gclsTMuSData.ErrComMainValid(EnumMainErrComClasses.SensorChamberTemperature) Then
                    bError = True
                End If
                If gclsTMuSData.ErrComMainValid(EnumMainErrComClasses.SensorChamberMissing) Then
                    bError = True
                End If
                Me.fraMessagesMainboard.Visible = bError

                'Detector Checks
                Call ShowErrMessagesCommon(Me.lblErrDetector01, Me.picErrDetector01, clsTMuSData.EnumMainErrComClasses.DetectorCurrentLimit)
                Call ShowErrMessagesCommon(Me.lblErrDetector02, Me.picErrDetector02, clsTMuSData.EnumMainErrComClasses.DetectorSendingLine)
                Call ShowErrMessagesCommon(Me.lblErrDetector03, Me.picErrDetector03, clsTMuSData.EnumMainErrComClasses.DetectorReceivingLine)
                Call ShowErrMessagesCommon(Me.lblErrDetector05, Me.picErrDetector05, clsTMuSData.EnumMainErrComClasses.DetectorCalibrationData)
                Call ShowErrMessagesCommon(Me.lblErrDetector04, Me.picErrDetector04, clsTMuSData.EnumMainErrComClasses.DetectorOpticalChamber)

                'Messages (Fault List for Detector)
                bError = False
                ' The range loop depends on the detector error classes having contiguous enum
                ' values from DetectorCurrentLimit to DetectorOpticalChamber. Reordering the enum
                ' would change which classes make this frame visible.
                For i = clsTMuSData.EnumMainErrComClasses.DetectorCurrentLimit To clsTMuSData.EnumMainErrComClasses.DetectorOpticalChamber
                    If gclsTMuSData.ErrComMainValid(i) Then
                        bError = True
                    End If
                Next
                Me.fraMessagesDetector.Visible = bError

                'Airflowmodule Checks
                Call ShowErrMessagesCommon(Me.lblErrAirflow09, Me.picErrAirflow09, clsTMuSData.EnumMainErrComClasses.PlaughFault)
                Call ShowErrMessagesCommon(Me.lblErrAirflow01, Me.picErrAirflow01, clsTMuSData.EnumMainErrComClasses.AirflowModuleNone)
                Call ShowErrMessagesCommon(Me.lblErrAirflow02, Me.picErrAirflow02, clsTMuSData.EnumMainErrComClasses.AirflowVelocityHigh)
                Call ShowErrMessagesCommon(Me.lblErrAirflow03, Me.picErrAirflow03, clsTMuSData.EnumMainErrComClasses.AirflowVelocityLow)
                Call ShowErrMessagesCommon(Me.lblErrAirflow04, Me.picErrAirflow04, clsTMuSData.EnumMainErrComClasses.AirflowTemperatureHigh)
                Call ShowErrMessagesCommon(Me.lblErrAirflow05, Me.picErrAirflow05, clsTMuSData.EnumMainErrComClasses.AirflowTemperatureLow)
                Call ShowErrMessagesCommon(Me.lblErrAirflow06, Me.picErrAirflow06, clsTMuSData.EnumMainErrComClasses.FanSpeedControlLimit)
                Call ShowErrMessagesCommon(Me.lblErrAirflow07, Me.picErrAirflow07, clsTMuSData.EnumMainErrComClasses.FanDefectStalled)

                'Sensor with manual axis can be blocked due an vertical axis
                Call ShowErrMessagesCommon(Me.lblErrAirflow08, Me.picErrAirflow08, clsTMuSData.EnumMainErrComClasses.AirflowSensorBlocked)

                'Messages (Fault List for Airflow)
                bError = False
                ' As with the detector frame, this range covers every enum value from PlaughFault
                ' to AirflowSensorBlocked. The classes in between must stay contiguous.
                For i = clsTMuSData.EnumMainErrComClasses.PlaughFault To clsTMuSData.EnumMainErrComClasses.AirflowSensorBlocked
                    If gclsTMuSData.ErrComMainValid(i) Then
                        bError = True
                    End If
                Next
                Me.fraMessagesAirflowModule.Visible = bError

                'Device Parameter and Software number section
                Me.lblSoftwareMainboard.Text = .SoftwareNumberMainboard
                ' Identification numbers are copied into labels as they are, with no formatting.
                Me.lblSerialMainboard.Text = .SerialNumber
                Me.lblParameterMainboard.Text = .ParameterNumberMainboard
                Me.lblParameterFan.Text = .ParameterNumberFan

            End With

            'No Errors
            ShowCommand04 = gERR_NO

        Catch ex As Exception
            'abort with error
            ShowCommand04 = gERR_OW_ERR
        End Try

    End Function

    ''' <summary>
    ''' Splits the pattern history into two duplicate-free lists of pattern IDs, fire and illusion,
    ''' chosen by each entry's classification flag. It then resizes the two list boxes to match the
    ''' counts and rewrites every line as a numbered pattern text. The frame holding the lists is
    ''' shown only when the device supports pattern detection and the permanent flag is set.
    ''' </summary>
    Private Function ShowCommand05() As Integer
        ' Both arrays start filled with zeros. Only IDs greater than 0 are stored, so 0 marks an
        ' unused slot during the duplicate search.
        Dim patHis(gclsTMuSData.cdiPatRecSize - 1) As UShort
        Dim patFir(gclsTMuSData.cdiPatRecSize - 1) As UShort

        Try

            With gclsTMuSData

                ' Or evaluates both sides. The frame is hidden if either support or the permanent
                ' flag is missing.
                If Not .DeviceHasPatternDetection Or Not .AdjPatternDetectionPerm Then
                    Me.fraPatternAvailable.Visible = False
                Else
                    Me.fraPatternAvailable.Visible = True
                End If

                'Fire Pattern Detection
                Me.lblParameterPattern.Text = .ParameterNumberPattern

                Dim patFirFnd As Boolean
                Dim i As Integer

                Dim iFireCurrentIndex As Integer = 0

                Dim iIllusionCurrentIndex As Integer = 0

                Dim n As Integer
                ' Each history slot with a nonzero ID is added to one of the two arrays if that ID
                ' is not already in it. For example, IDs 5, 0, 5, 7 all flagged as fire give
                ' patFir = {5, 7} and iFireCurrentIndex = 2.
                For n = 0 To clsTMuSData.cdiPatHisIdxSize - 1

                    If .PatternIDIndex(n) > 0 Then

                        If .PatternClassificationFlags(n) Then
                            ' wenn 0BCh-Bit = 1, dann ist es eine Brandmeldung
                            patFirFnd = False
                            ' The search scans the whole array, including unused zero slots, which
                            ' can never match because only IDs above 0 reach this point.
                            For i = 0 To clsTMuSData.cdiPatRecSize - 1
                                If patFir(i) = .PatternIDIndex(n) Then
                                    patFirFnd = True
                                    Exit For
                                End If
                            Next
                            If patFirFnd = False Then
                                ' New IDs are appended at the running count, so the array order
                                ' follows the first appearance in the history.
                                patFir(iFireCurrentIndex) = .PatternIDIndex(n)
                                iFireCurrentIndex = iFireCurrentIndex + 1
                            End If

                        Else
                            ' wenn 0BCh-Bit = 0, dann ist es eine Täuschungsmeldung
                            patFirFnd = False
                            For i = 0 To clsTMuSData.cdiPatRecSize - 1
                                If patHis(i) = .PatternIDIndex(n) Then
                                    patFirFnd = True
                                    Exit For
                                End If
                            Next
                            If patFirFnd = False Then
                                patHis(iIllusionCurrentIndex) = .PatternIDIndex(n)
                                iIllusionCurrentIndex = iIllusionCurrentIndex + 1
                            End If
                        End If
                    End If

                Next

                ' display fires

                For n = 0 To clsTMuSData.cdiPatRecSize - 1
                    ' The list is grown with placeholder items or shrunk from the front, one item
                    ' per pass, until its count equals the number of fire IDs. For example, 3
                    ' items and a count of 1 means two removals at index 0. Removing from the
                    ' front is harmless because every remaining line is overwritten next.
                    If lstPatternFire.Items.Count = iFireCurrentIndex Then Exit For

                    If lstPatternFire.Items.Count < iFireCurrentIndex Then lstPatternFire.Items.Add(".")
                    If lstPatternFire.Items.Count > iFireCurrentIndex And lstPatternFire.Items.Count > 0 Then lstPatternFire.Items.RemoveAt(0)

                Next
                For n = 0 To iFireCurrentIndex - 1
                    ' Lines are numbered from 1, so the first fire pattern reads "1. " followed by
                    ' its text from mclsPlt.
                    lstPatternFire.Items(n) = (n + 1) & ". " & mclsPlt.GetPltString(patFir(n))
                Next
                ' The fire heading and list are hidden together when no fire pattern was found.
                If lstPatternFire.Items.Count = 0 Then
                    lblPatternFireHead.Visible = False
                    lstPatternFire.Visible = False
                Else
                    lblPatternFireHead.Visible = True
                    lstPatternFire.Visible = True
                End If

                ' display illusions
                For n = 0 To clsTMuSData.cdiPatRecSize - 1
                    ' The illusion list is resized the same way as the fire list, adding
                    ' placeholders or removing from the front.
                    If lstPatternIllusion.Items.Count = iIllusionCurrentIndex Then Exit For

                    If lstPatternIllusion.Items.Count < iIllusionCurrentIndex Then lstPatternIllusion.Items.Add(".")
                    If lstPatternIllusion.Items.Count > iIllusionCurrentIndex And lstPatternIllusion.Items.Count > 0 Then lstPatternIllusion.Items.RemoveAt(0)

                Next
                For n = 0 To iIllusionCurrentIndex - 1
                    ' Each illusion line is rewritten with its 1-based number and pattern text.
                    ' The visibility of this list is not changed here.
                    lstPatternIllusion.Items(n) = (n + 1) & ". " & mclsPlt.GetPltString(patHis(n))
                Next

            End With

            'No Errors
            ShowCommand05 = gERR_NO

        Catch ex As Exception
            'abort with error
            ShowCommand05 = gERR_OW_ERR
        End Try

    End Function

End Class
