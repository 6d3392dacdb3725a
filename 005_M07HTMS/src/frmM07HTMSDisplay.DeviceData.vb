' Refreshes the device window from the decoded readings and settings held in mclsM07HTMSData, with
' adata used only for its timestamp. The caption and serial number are always updated; everything
' else waits until all seven command blocks 02 to 08 are present, then DeviceConfiguration runs
' before any value is shown. Readings, LEDs, relays, bargraphs, the airflow gauge and error
' indicators are updated, followed by setpoint labels, input ranges and transport times. The
' imperial and Fahrenheit menu items pick the units. Static locals remember the last drawn graph
' and gauge values so drawing happens only on change, and any exception is swallowed, leaving the
' form as far as it got.
Option Strict Off
Option Explicit On
#Region "Imports"
Imports CommonRes.clsCommonRes
#End Region

Partial Public Class frmM07HTMSDisplay
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Takes only the timestamp from adata; every other value comes from mclsM07HTMSData, which
	''' must already hold the decoded device commands.
	''' </summary>
	Private Sub ShowDeviceData(ByRef adata() As Byte)
		'------------------------------------------------------------------------------------------------------
		'purpose: Displays the preselected Device specific data
		'------------------------------------------------------------------------------------------------------
		Dim blnErrorMsgHighGrade As Boolean
		Dim blnErrorMsgSaved As Boolean
		Dim blnErrorMsgActive As Boolean
		Dim degTemperature(4) As Single
		Dim corrAirFlow(4) As Single
		Dim objPictureBoxesErrFlowFoulingGrade(4) As PictureBox
		Dim objRadioButtonActive(4) As RadioButton
		Dim objNumericUpDown(4) As NumericUpDown
		Dim mstrAnalyteName(4) As String
		' Static locals keep their values between calls on the same form, so each bargraph and the
		' gauge redraw only when their value changes; because they start at 0, a first value of 0
		' is not drawn.
		Static mdblGraph02BargraphPercentValueOld As Double = 0
		Static mintAirflowStateOld As Integer = 0
		Static mdblGraph01BargraphPercentValueOld As Double = 0
		Static mdblGraph03BargraphPercentValueOld As Double = 0
		Dim mintArrayRecords As Integer
        ' Combined flags for the detector fault indicator, gathered from mainboard messages 5 and
        ' 7 to 13 further down.
        Dim blnBargraphErrorMsgHighGrade As Boolean
        Dim blnBargraphErrorMsgSaved As Boolean
        Dim blnBargraphErrorMsgActive As Boolean
        ' Holds the altitude converted for the imperial unit label.
        Dim dblTemp As Single
		Try
#Region "Read the Names out of the Additional Data Array"
			With mclsM07HTMSData
				' The type is cleared, so the caption reads name, blank type, the timestamp in
				' brackets and then the serial number, with the diagnostic file name appended when
				' one is set.
				.DeviceType = ""
				.DeviceTimeStamp = GetArrayTimeStamp(adata)

				Text = .DeviceName & " " & .DeviceType & "   [" & .DeviceTimeStamp.ToString & "]   " & .SerialNumber
				If DiagFileName <> "" Then
					Text = Text & "   [" & DiagFileName & "]"
				End If

				lblSerialDevice.Text = .SerialNumber

                ' Until all seven command blocks exist, only the caption and serial number are
                ' updated and the rest of the form keeps its previous state.
                If IsNothing(.H07Cmd02) Then Exit Sub
                If IsNothing(.H07Cmd03) Then Exit Sub
                If IsNothing(.H07Cmd04) Then Exit Sub
                If IsNothing(.H07Cmd05) Then Exit Sub
                If IsNothing(.H07Cmd06) Then Exit Sub
                If IsNothing(.H07Cmd07) Then Exit Sub
                If IsNothing(.H07Cmd08) Then Exit Sub
				DeviceConfiguration()

				'Main board software version
				lblSoftware.Text = .GetSoftwareNum

				'Main board detector
				If MnuImperialToolStripMenuItem.Checked = True Then
					' Smoke level is the ratio as a percentage of the 10 setpoint scaled by 1000,
					' e.g. ratio 50 and setpoint 2000 give 50 / 100 * 2000 / 1000 = 1.000;
					' imperial mode passes it through ObsConverter and uses unit text 50 instead
					' of 49.
					lblSmokelevel01.Text = mclsCR.ObsConverter(CSng(.LOC_GetSmokeValueRatio / 100 * .GetSmokeValue10SetPoint / 1000), False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
				Else
					lblSmokelevel01.Text = Format(.LOC_GetSmokeValueRatio / 100 * .GetSmokeValue10SetPoint / 1000, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
				End If

				'Main board detector
				mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.LOC_GetSmokeValueRatio, 0, 100)
				' Drawing only on a changed percentage avoids repainting picGraph01 on every
				' refresh.
				If mdblGraph01BargraphPercentValueOld <> mclsGraph01.BargraphPercentValue Then
					mdblGraph01BargraphPercentValueOld = mclsGraph01.BargraphPercentValue
					mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
				End If

				'Main board op-LED
				Select Case .io_GetOpLED
					' Values 1 and 3 both light the power LEDs; any value not listed leaves the
					' previous colour in place.
					Case 0
						picLEDPower01.BackColor = Color.White
						picLSN_LEDPower01.BackColor = Color.White
					Case 1
						picLEDPower01.BackColor = Color.Lime
						picLSN_LEDPower01.BackColor = Color.Lime
					Case 3
						picLEDPower01.BackColor = Color.Lime
						picLSN_LEDPower01.BackColor = Color.Lime
				End Select

				'Main board fault-LED
				Select Case .io_GetFailLED
					' Only 0 and 3 are handled, so other values keep the last colour; the same
					' holds for the pre-alarm, alarm and fire place LEDs below.
					Case 0
						picLEDFault01.BackColor = Color.White
						picLSN_LEDFault01.BackColor = Color.White
					Case 3
						picLEDFault01.BackColor = Color.Yellow
						picLSN_LEDFault01.BackColor = Color.Yellow
				End Select

				'Main board LSN and room ident available
				If StrComp(Mid(.CTRL_GetMessages, 11, 1), "1") = 0 Then
					picLSNready01.BackColor = Color.Lime
				Else
					picLSNready01.BackColor = Color.White
				End If

				'Main board pre alarm LED
				Select Case .io_GetPreAlarmLED
					Case 0
						picLEDAlarmPreLevel01.BackColor = Color.White
					Case 3
						picLEDAlarmPreLevel01.BackColor = Color.Red
				End Select

				'Main board alarm LED
				Select Case .io_GetAlarmLED
					Case 0
						picLEDAlarmLevel01.BackColor = Color.White
					Case 3
						picLEDAlarmLevel01.BackColor = Color.Red
				End Select

				'Fire-MCP IDA
				Select Case .io_GetFirePlaceLED1
					' Fire place LEDs 1 to 5 map to room ident indicators A to E in order.
					Case 0
						picRoomIdentA.BackColor = Color.White
					Case 3
						picRoomIdentA.BackColor = Color.Red
				End Select

				'Fire-MCP IDB
				Select Case .io_GetFirePlaceLED2
					Case 0
						picRoomIdentB.BackColor = Color.White
					Case 3
						picRoomIdentB.BackColor = Color.Red
				End Select

				'Fire-MCP IDC
				Select Case .io_GetFirePlaceLED3
					Case 0
						picRoomIdentC.BackColor = Color.White
					Case 3
						picRoomIdentC.BackColor = Color.Red
				End Select

				'Fire-MCP D
				Select Case .io_GetFirePlaceLED4
					Case 0
						picRoomIdentD.BackColor = Color.White
					Case 3
						picRoomIdentD.BackColor = Color.Red
				End Select

				'Fire-MCP DE
				Select Case .io_GetFirePlaceLED5
					Case 0
						picRoomIdentE.BackColor = Color.White
					Case 3
						picRoomIdentE.BackColor = Color.Red
				End Select

				'Main board main alarm relay status
				If .io_GetAlarmRelState = 1 Then
					lblRelayAlarmMain01.BackColor = Color.Red
					lblRelayAlarmMain01.ForeColor = Color.White
				Else
					lblRelayAlarmMain01.BackColor = Color.White
					lblRelayAlarmMain01.ForeColor = Color.Black
				End If

				'Main board fault
				If .io_GetFailRelState = 0 Then
					lblRelayFault01.BackColor = Color.Yellow
				Else
					lblRelayFault01.BackColor = Color.White
				End If

				'Main board Airflow air temperature
				If MnuImperialToolStripMenuItem.Checked = True Then
					' Imperial mode multiplies by 3.281 and uses unit text 73, e.g. 2.00 becomes
					' 6.56.
					lblAirflowTemp.Text = Format(.FL_GetCorrValue * 3.281, "#0.00") & " " & GetLanguageTableLabelText(LABELPREFIX & 73)

				Else
					lblAirflowTemp.Text = Format(.FL_GetCorrValue, "#0.00") & " " & GetLanguageTableLabelText(LABELPREFIX & 51)

				End If

				'Main board temperature
				lblTemperature01.Text = .TEM_GetTemperature
				If MnuFahrenheitToolStripMenuItem.Checked = True Then
					lblTemperature01.Text = mclsCR.Celsius2Fahrenheit(.TEM_GetTemperature, 1) & " " & GetLanguageTableLabelText(LABELPREFIX & 18)
				Else
					lblTemperature01.Text = Format(.TEM_GetTemperature, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & 17)
				End If

				'Main board airflow/airspeed
				If .GetFlowRefValue <> 0.0 Then

					If Not Single.IsNaN(.FL_GetCorrValue) Then

						miAirflowPercent = CInt(Fix((.FL_GetCorrValue - .GetFlowRefValue) / (.GetFlowRefValue / 100.0F)))

						lblAirFlow01.Text = miAirflowPercent & " " & GetLanguageTableLabelText(LABELPREFIX & 36)

					Else
						lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & 58)

					End If

				Else

					lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & 58)

				End If

				'Following code is for deviation diagram with possible fouling
				lblGraph01_10.Text = lblSensitivity.Text & " " & lblSensitivityU.Text

				'Main board airflow/speed percentage
				If .GetStaticFlowDevSetPoint > 0 Then
					' The gauge value is the deviation relative to the threshold, so ±100 means
					' the threshold is reached; e.g. 10 with setpoint 20 gives 50, with CInt
					' rounding the result.
					miAirflowState = CInt(miAirflowPercent / .GetStaticFlowDevSetPoint * 100)
				Else
					miAirflowState = 0  'Airflow still not reliable => temporary showing Diagram as neutral
					' Syncing the stored state to 0 means a later state of 0 does not trigger a
					' redraw.
					mintAirflowStateOld = miAirflowState

				End If

				' Scale labels run from +setpoint through 0 to −setpoint, e.g. setpoint 20 gives
				' 20, 0 and -20, each followed by unit text 36.
				If Not .GetStaticFlowDevSetPoint = 0 Then
					lblGauge01_2.Text = .GetStaticFlowDevSetPoint & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
					lblGauge01_1.Text = "0" & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
					lblGauge01_0.Text = .GetStaticFlowDevSetPoint * -1 & " " & GetLanguageTableLabelText(LABELPREFIX & 36)


					'Display airflow with gauge
					If Not Single.IsNaN(.FL_GetCorrValue) Then
						' Pointer colours are set before Gauge because the drawing uses them;
						' drawing happens only when the state differs from the last one drawn.
						If mintAirflowStateOld <> miAirflowState Then
							mintAirflowStateOld = miAirflowState
							mclsGauge01.GaugePointerLeft = Color.CornflowerBlue '   All colors see VBGraphics.Colors.  (Defaults are white against black)
							mclsGauge01.GaugePointerRight = Color.DarkBlue '   There is no default

							'add Frame and GaugeFrame if you want Picture to be a button
							mclsGauge01.Gauge(picGauge01, miAirflowState)
						End If

					Else
						' An unreadable flow is drawn as a yellow pointer at 0 on every call,
						' and the stored state is cleared so the next readable flow redraws.
						mintAirflowStateOld = Integer.MinValue
						mclsGauge01.GaugePointerLeft = Color.Yellow '   All colors see VBGraphics.Colors.  (Defaults are white against black)
						mclsGauge01.GaugePointerRight = Color.Gold '   There is no default

						'add Frame and GaugeFrame if you want Picture to be a button
						mclsGauge01.Gauge(picGauge01, 0)

					End If


				Else

					' With no threshold the scale ends show text 58 and the gauge is drawn at 0 in
					' yellow on every call, without touching the stored state.
					lblGauge01_2.Text = GetLanguageTableLabelText(LABELPREFIX & 58)
					lblGauge01_1.Text = "0" & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
					lblGauge01_0.Text = GetLanguageTableLabelText(LABELPREFIX & 58)

					'Display airflow with gauge
					mclsGauge01.GaugePointerLeft = Color.Yellow '   All colors see VBGraphics.Colors.  (Defaults are white against black)
					mclsGauge01.GaugePointerRight = Color.Gold '   There is no default

					'add Frame and GaugeFrame if you want Picture to be a button
					mclsGauge01.Gauge(picGauge01, 0)

				End If

				'Main board detector actual state
				If Not Single.IsNaN(.SM_GetChamberValueRatio) Then
					If .SM_GetChamberValueRatio < 0 Then
						lblDetectorState01.Text = Fix(.SM_GetChamberValueRatio * -1) & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
					Else
						lblDetectorState01.Text = Fix(.SM_GetChamberValueRatio) & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
					End If
				Else

					lblDetectorState01.Text = GetLanguageTableLabelText(LABELPREFIX & 58)
				End If

				'Main board detector bargraph
				If .SM_GetChamberValueRatio < 0 Then
					mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(.SM_GetChamberValueRatio * -1, 0, 100) ' Adjust minimum & maximum & value to percentage
				Else
					mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(.SM_GetChamberValueRatio, 0, 100) ' Adjust minimum & maximum & value to percentage
				End If
				If mclsGraph02.BargraphPercentValue <> mdblGraph02BargraphPercentValueOld Then
					mdblGraph02BargraphPercentValueOld = mclsGraph02.BargraphPercentValue
					mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue) ' Update the bargraph on the form
				End If

				'Error messages concerning the Mainboard:
				ShowErrMessagesMainboardSingle(lblErrRedundancyFanActive, picErrRedundancyFanActive, 4)
				ShowErrMessagesMainboard(lblErrAirflowTooSmall, picErrAirflowTooSmall, 2) 'CheckBox1 - (std alarm) Airflow too small
				ShowErrMessagesMainboard(lblErrAirflowTooLarge, picErrAirflowTooLarge, 3) 'CheckBox2 - (std alarm) Airflow too large
				ShowErrMessagesMainboard(lblErrAirflow06, picErrAirflow06, 0) 'chkAirflow06 - (std alarm) Airflow too small
				ShowErrMessagesMainboard(lblErrAirflow05, picErrAirflow05, 1) 'chkAirflow05 (std alarm) Airflow too large
				ShowErrMessagesMainboard(lblErrAirflow07, picErrAirflow07, 4) 'chkAirflow07 redundancy fan active
				ShowErrMessagesMainboard(lblErrDetectorDusty, picErrDetectorDusty, 6) 'chkDetectorDusty - (std alarm) Detector too dusty


				'--------- Error message for Fault Panel Interface Defective, Program Fault, and blocked sensor is a special case!
				ShowErrMessagesMainboard(lblErrFirePanelInterfaceDefective, picErrFirePanelInterfaceDefective, 14) 'chkFirePanelInterfaceDefective - (M07FIL) Fire panel interface defective
				ShowErrMessagesMainboard(lblErrProgramFault, picErrProgramFault, 15) 'chkProgramFault - Program Fault
				' Only device number 14 uses message 15 for the wrong sensitivity indicator; every
				' other device hides it.
				If .DeviceNumber = 14 Then
					ShowErrMessagesMainboardSingle(lblErrWrongSensitivity, picErrWrongSensitivity, 15)
				Else
					lblErrWrongSensitivity.Visible = False
					picErrWrongSensitivity.Visible = False
				End If

				'--------- Error message for Detector Fault
				blnBargraphErrorMsgHighGrade = False
				blnBargraphErrorMsgSaved = False
				blnBargraphErrorMsgActive = False

				'Read Error message for Bargraph: Detector Fault
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 5)

				' After each GetErrMessageMainboard call the three flags are read, and high grade
				' or saved only count when that message is active.
				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for Bargraph: Detector blind
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 7)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for chkCurrentDriftCompHighGrade : Current control drift compensation command alarms, warnings and faults
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 8)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for chkZeroCompHighGrade
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 9)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for Bargraph: chkInternalCalibrationFailedHighGrade
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 10)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for chkOneHoleNotPluggedHighGrade
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 11)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				' Read Error message for chkCheckChamberHighGrade
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 12)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Read Error message for chkCurrentControlBlindHighGrade 
				GetErrMessageMainboard(blnErrorMsgHighGrade, blnErrorMsgSaved, blnErrorMsgActive, 13)

				If blnErrorMsgActive Then
					blnBargraphErrorMsgActive = True
					If blnErrorMsgHighGrade Then
						blnBargraphErrorMsgHighGrade = True
					End If
					If blnErrorMsgSaved Then
						blnBargraphErrorMsgSaved = True
					End If
				End If

				'Show detailed error message for Bargraph on or off
				If Not blnBargraphErrorMsgActive Then
					lblErrDetectorFault.Visible = False
					picErrDetectorFault.Visible = False
				Else
					lblErrDetectorFault.Visible = True
					picErrDetectorFault.Visible = True
					If blnBargraphErrorMsgHighGrade Then
						picErrDetectorFault.Image = picErrActLegend.Image
						picErrDetectorFault.BackColor = Color.Yellow
					ElseIf blnBargraphErrorMsgSaved Then
						picErrDetectorFault.Image = picErrSavLegend.Image
						picErrDetectorFault.BackColor = Color.White

					Else
						picErrDetectorFault.Image = picErrActLegend.Image
						picErrDetectorFault.BackColor = Color.White

					End If
				End If


				'Error messages for flow Fouling Grade
				'moved to system page as information is not critical and it simplifies the communication with the field device
				lblParameter.Text = .GetParameterNum

				' Sensitivity is stored scaled by 1000; the user control's range is set from the
				' device min and max in the same unit as the label, rounded to three decimals in
				' metric mode.
				If MnuImperialToolStripMenuItem.Checked = True Then
					lblSensitivity.Text = mclsCR.ObsConverter(.GetSmokeValue10SetPoint / 1000, False)

					lblGraph01_10.Text = mclsCR.ObsConverter(.GetSmokeValue10SetPoint / 1000, False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
					numSensitivityUser.Minimum = CDec(mclsCR.ObsConverter(.GetSmokeValue10Min / 1000, False))
					numSensitivityUser.Maximum = CDec(mclsCR.ObsConverter(.GetSmokeValue10Max / 1000, False))
					lblSensitivityU.Text = GetLanguageTableLabelText(LABELPREFIX & 50)
				Else
					lblSensitivity.Text = Format(.GetSmokeValue10SetPoint / 1000, "#0.000")
					lblGraph01_10.Text = Format(.GetSmokeValue10SetPoint / 1000, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
					numSensitivityUser.Minimum = CDec(Format(.GetSmokeValue10Min / 1000, "#0.000"))
					numSensitivityUser.Maximum = CDec(Format(.GetSmokeValue10Max / 1000, "#0.000"))
					lblSensitivityU.Text = GetLanguageTableLabelText(LABELPREFIX & 49)
				End If

				' Each user input control gets its allowed range from the device's own minimum and
				' maximum.
				lblAlarmDelay.Text = .GetAlarmDelaySetPoint
				numAlarmDelayUser.Minimum = CDec(.GetAlarmDelayMin)
				numAlarmDelayUser.Maximum = CDec(.GetAlarmDelayMax)

				lblAirflowThreshold.Text = .GetStaticFlowDevSetPoint
				numAirflowThresholdUser.Minimum = CDec(.GetStaticFlowDevMin)
				numAirflowThresholdUser.Maximum = CDec(.GetStaticFlowDevMax)

				' The fault delay is held in seconds and split for display, e.g. 150 gives 2
				' minutes and 30 seconds; the minute limits use integer division, so a minimum of
				' 59 seconds becomes 0 minutes.
				lblFaultDelaySeconds.Text = .GetFailureDelaySetPoint Mod 60
				lblFaultDelayMinutes.Text = CLng(.GetFailureDelaySetPoint) \ 60
				numFaultDelayMinutesUser.Minimum = CLng(.GetFailureDelayMin) \ 60
				numFaultDelayMinutesUser.Maximum = CLng(.GetFailureDelayMax) \ 60
				numFaultDelaySecondsUser.Minimum = CDec(0)
				numFaultDelaySecondsUser.Maximum = CDec(59)

				lblAlarmPreLevel.Text = Format(.GetPreAlarmThreshold, "#0")
				' The pre-alarm range comes from form constants rather than from the device.
				numAlarmPreLevelUser.Minimum = mlngPRE_ALARM_TRESHOLD_MIN
				numAlarmPreLevelUser.Maximum = mlngPRE_ALARM_TRESHOLD_MAX

				' Any nonzero device flag checks the box.
				chkFaultLatch.Checked = (.GetFailureStorageIsOn <> 0)
				chkDynamicAirflow.Checked = (.GetDynFlowIsOn <> 0)
				chkRoomIdent.Checked = (.GetSingleHoleDetectionIsOn <> 0)
				chkLogicSens.Checked = (.GetLogicSensIsOn <> 0)
				chkMainAlarmRoomIdent.Checked = (.GetLocalizationAlarmDelayIsOn <> 0)


				lblGeoHeight.Text = .GetAltitude
				' Both branches show the raw altitude; imperial mode adds the value converted with
				' ObsConverter(True) in brackets and converts the input limits.
				If MnuImperialToolStripMenuItem.Checked = True Then
					lblGeoHeight.Text = .GetAltitude
					numGeoHeightUser.Minimum = CDec(mclsCR.ObsConverter(mlngALTITUDE_MIN, False))
					numGeoHeightUser.Maximum = CDec(mclsCR.ObsConverter(mlngALTITUDE_MAX, False))
					dblTemp = CSng(mclsCR.ObsConverter(.GetAltitude, True))
					lblGeoHeightU.Text = maText(87) & " (" & Format(dblTemp, "0") & " " & maText(88) & ")"
				Else
					lblGeoHeight.Text = .GetAltitude
					numGeoHeightUser.Minimum = CDec(mlngALTITUDE_MIN)
					numGeoHeightUser.Maximum = CDec(mlngALTITUDE_MAX)
					lblGeoHeightU.Text = maText(87) & ""
				End If

				lblAirPressure.Text = .GetAirPressureSetPoint
				numAirPressureUser.Minimum = CDec(mlngAIR_PRESSURE_MIN)
				numAirPressureUser.Maximum = CDec(mlngAIR_PRESSURE_MAX)

				' Fan voltage is stored in millivolts, e.g. 24500 shows as 24.5.
				lblFanVoltage.Text = Format(.GetUFanSetPointHigh / 1000, "0.0")
				numFanVoltageUser.Minimum = CDec(Format(.GetUFanMin / 1000, "0.0"))
				numFanVoltageUser.Maximum = CDec(Format(.GetUFanMax / 1000, "0.0"))

				'Main board detector digital
				mclsGraph03.BargraphPercentValue = mclsGraph03.BargraphConvertToPercent(.LOC_GetSmokeValueRatio, 0, 100)
				If mdblGraph03BargraphPercentValueOld <> mclsGraph03.BargraphPercentValue Then
					mdblGraph03BargraphPercentValueOld = mclsGraph03.BargraphPercentValue
					mclsGraph03.Bargraph(picGraph03, mclsGraph03.BargraphPercentValue)

				End If

				lblBlowOutTime.Text = .GetBlowTime

				lblIntakeFan.Text = Format(.GetSuckFanLocVoltage / 1000, "#0.0")
				lblBlowOutFan.Text = Format(.GetBlowFanVoltage / 1000, "#0.0")

				'-------------- same code like DiagE is applied: transport time is in minutes
				CheckTransporttime()

				' The hole count starts at the maximum and drops by one for each sampling point
				' whose min or max suck time is not above zero.
				mintArrayRecords = mintNUM_OF_HOLES_MAX

				If .GetSuckTime1Min > 0 And .GetSuckTime1Max > 0 Then
					' Time A is the min time times 2 / 100, e.g. 150 gives 3.0; the following
					' times subtract the previous label's value, parsed back from its text.
					lblTransportTimeA.Text = Format(.GetSuckTime1Min * 2 / 100, "#0.0")
				Else
					lblTransportTimeA.Text = "0,0"
					mintArrayRecords = mintArrayRecords - 1
				End If

				If .GetSuckTime2Min > 0 And .GetSuckTime2Max > 0 Then
					' As written, B is suck time 1 max times 2 / 100 minus A, e.g. 250 gives 5.0 −
					' 3.0 = 2.0; C, D and E follow the same pattern with the next max value.
					lblTransportTimeB.Text = Format(.GetSuckTime1Max * 2 / 100 - Convert.ToSingle(lblTransportTimeA.Text), "#0.0")
				Else
					lblTransportTimeB.Text = "0,0"
					mintArrayRecords = mintArrayRecords - 1
				End If

				If .GetSuckTime3Min > 0 And .GetSuckTime3Max > 0 Then
					lblTransportTimeC.Text = Format(.GetSuckTime2Max * 2 / 100 - Convert.ToSingle(lblTransportTimeB.Text), "#0.0")
				Else
					lblTransportTimeC.Text = "0,0"
					mintArrayRecords = mintArrayRecords - 1
				End If

				If .GetSuckTime4Min > 0 And .GetSuckTime4Max > 0 Then
					lblTransportTimeD.Text = Format(.GetSuckTime3Max * 2 / 100 - Convert.ToSingle(lblTransportTimeC.Text), "#0.0")
				Else
					lblTransportTimeD.Text = "0,0"
					mintArrayRecords = mintArrayRecords - 1
				End If

				If .GetSuckTime5Min > 0 And .GetSuckTime5Max > 0 Then
					lblTransportTimeE.Text = Format(.GetSuckTime4Max * 2 / 100 - Convert.ToSingle(lblTransportTimeD.Text), "#0.0")
				Else
					lblTransportTimeE.Text = "0,0"
					mintArrayRecords = mintArrayRecords - 1
				End If

				' The counted holes decide whether the room ident test can be offered.
				mintNumberOfHoles = CShort(mintArrayRecords)
				' The test button visibility changes only while tab index 3 is shown and no test
				' is running, i.e. while the cancel button is hidden.
				If TabControl1.SelectedIndex = 3 AndAlso btnRoomIdentCancel.Visible = False Then
					If mintNumberOfHoles < mintNUM_OF_HOLES_MIN Then
						btnRoomIdentTest.Visible = False
					Else
						btnRoomIdentTest.Visible = True
					End If
				End If


				' Fire place 0 shows text 196, 1 to 5 show the names of sampling points A to E,
				' and any other value shows a dash.
				Select Case .LOC_GetFirePlace
					Case 0
						lblIndicatorActually.Text = maText(196)
					Case 1
						lblIndicatorActually.Text = lblAirSamplingPointA.Text
					Case 2
						lblIndicatorActually.Text = lblAirSamplingPointB.Text
					Case 3
						lblIndicatorActually.Text = lblAirSamplingPointC.Text
					Case 4
						lblIndicatorActually.Text = lblAirSamplingPointD.Text
					Case 5
						lblIndicatorActually.Text = lblAirSamplingPointE.Text
					Case Else
						lblIndicatorActually.Text = "-"
				End Select
			End With
#End Region
		Catch ex As Exception

		End Try

	End Sub 'ShowDeviceData

End Class
