' Refreshes the whole display form from the device data already held in mclsM06HTTSData, for two
' detector columns using index 0 and index 1. The steps run in a fixed order. The title comes
' first. Next the relay, alarm and temperature frames are laid out for the device number. Then the
' code decides how many detectors to expect and shows or hides tab pages to match. Last it fills
' the bargraphs, gauges, LED pictures, relay labels, settings text, DIL switch pictures and error
' indicators. The layout must come before the visibility settings, because those can hide a frame
' that was just moved. The empty Catch ends the refresh at the first exception and leaves the
' later controls showing their old values.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class frmM06HTTSDisplay
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Show the data in the mclsM06HTTSData class
	''' </summary>
	''' <param name="adata">Array with the data of the detector</param>
	Private Sub ShowDeviceData(ByRef adata() As Byte)
		' Any exception is caught and dropped without a message. A failure part way through leaves
		' the controls before it updated and the controls after it stale, and DataLog at the end
		' is skipped.
		Try
			' These three locals are reused for both detectors' fault delay text, so each block
			' resets them before use.
			Dim sFaultDelayText As String
			Dim iMinutes As Integer
			Dim iSeconds As Integer

			With mclsM06HTTSData
				'set the title of the form
				.DeviceType = ""
				.DeviceTimeStamp = GetArrayTimeStamp(adata)
				Me.Text = .DeviceName & " " & .DeviceType & "   [" & .DeviceTimeStamp.ToString & "]   "
				' The diagnostic file name is appended only when one is set.
				If DiagFileName <> "" Then Me.Text = Me.Text & "   [" & DiagFileName & "]"

				'adjust the screen for the number of relays
				If .DeviceNumber = 5 Then 'this is the M06HTTS with 197 C
					' For device number 5, the pre and info alarm relays and their level frames
					' are hidden for both detectors. The relay, reset and temperature frames take
					' their size and position from the hidden ...Temp template controls, which
					' closes the gap left by the hidden labels.
					lblRelayAlarmPre01.Visible = False
					lblRelayAlarmInfo01.Visible = False
					fraAlarmPreLevel01.Visible = False
					fraAlarmInfoLevel01.Visible = False
					fraRelays01.Height = fraRelaysTemp.Height
					fraRelays01.Top = fraRelaysTemp.Top
					lblRelayAlarmMain01.Top = lblRelayAlarmMainTemp.Top
					lblRelayFault01.Top = lblRelayFaultTemp.Top
					fraResetAlarm01.Height = fraResetAlarmTemp.Height
					fraResetAlarm01.Top = fraResetAlarmTemp.Top
					btnResetAlarm01.Top = btnResetAlarmTemp.Top
					fraTemperature01.Height = fraTemperatureTemp.Height
					fraTemperature01.Top = fraTemperatureTemp.Top
					lblTemperature01.Top = lblTemperatureTemp.Top

					lblRelayAlarmPre02.Visible = False
					lblRelayAlarmInfo02.Visible = False
					fraAlarmPreLevel02.Visible = False
					fraAlarmInfoLevel02.Visible = False
					fraRelays02.Height = fraRelaysTemp.Height
					fraRelays02.Top = fraRelaysTemp.Top
					lblRelayAlarmMain02.Top = lblRelayAlarmMainTemp.Top
					lblRelayFault02.Top = lblRelayFaultTemp.Top
					fraResetAlarm02.Height = fraResetAlarmTemp.Height
					fraResetAlarm02.Top = fraResetAlarmTemp.Top
					btnResetAlarm02.Top = btnResetAlarmTemp.Top
					fraTemperature02.Height = fraTemperatureTemp.Height
					fraTemperature02.Top = fraTemperatureTemp.Top
					lblTemperature02.Top = lblTemperatureTemp.Top
					
				' For device number 12, the pre-alarm relay and level are shown and the info ones
				' are hidden. Relay positions come from the ...TP4 templates. The reset and
				' temperature frames use the same ...Temp templates as device 5.
				ElseIf .DeviceNumber = 12 Then 'this is the TS04 main board
					lblRelayAlarmPre01.Visible = True
					lblRelayAlarmInfo01.Visible = False
					fraAlarmPreLevel01.Visible = True
					fraAlarmInfoLevel01.Visible = False
					fraRelays01.Height = fraRelaysTempTP4.Height
					fraRelays01.Top = fraRelaysTempTP4.Top
					lblRelayAlarmMain01.Top = lblRelayAlarmMainTempTP4.Top
					lblRelayAlarmPre01.Top = lblRelayAlarmPreTempTP4.Top
					lblRelayFault01.Top = lblRelayFaultTempTP4.Top
					fraResetAlarm01.Height = fraResetAlarmTemp.Height
					fraResetAlarm01.Top = fraResetAlarmTemp.Top
					btnResetAlarm01.Top = btnResetAlarmTemp.Top
					fraTemperature01.Height = fraTemperatureTemp.Height
					fraTemperature01.Top = fraTemperatureTemp.Top
					lblTemperature01.Top = lblTemperatureTemp.Top

					lblRelayAlarmPre02.Visible = True
					lblRelayAlarmInfo02.Visible = False
					fraAlarmPreLevel02.Visible = True
					fraAlarmInfoLevel02.Visible = False
					fraRelays02.Height = fraRelaysTempTP4.Height
					fraRelays02.Top = fraRelaysTempTP4.Top
					lblRelayAlarmMain02.Top = lblRelayAlarmMainTempTP4.Top
					lblRelayAlarmPre02.Top = lblRelayAlarmPreTempTP4.Top
					lblRelayFault02.Top = lblRelayFaultTempTP4.Top
					fraResetAlarm02.Height = fraResetAlarmTemp.Height
					fraResetAlarm02.Top = fraResetAlarmTemp.Top
					btnResetAlarm02.Top = btnResetAlarmTemp.Top
					fraTemperature02.Height = fraTemperatureTemp.Height
					fraTemperature02.Top = fraTemperatureTemp.Top
					lblTemperature02.Top = lblTemperatureTemp.Top
				Else
					' Every other device restores the full layout from the mi... fields. Detector
					' 2's controls receive the detector 1 values as well. Each branch sets Visible
					' on all four pre/info controls, so a later refresh with a different device
					' number undoes an earlier hiding.
					lblRelayAlarmPre01.Visible = True
					lblRelayAlarmInfo01.Visible = True
					fraAlarmPreLevel01.Visible = True
					fraAlarmInfoLevel01.Visible = True
					fraRelays01.Height = miFraRelays01Height
					fraRelays01.Top = miFraRelays01Top
					lblRelayAlarmMain01.Top = miLblRelayAlarmMain01Top
					lblRelayAlarmPre01.Top = miLblRelayAlarmPre01Top
					lblRelayFault01.Top = miLblRelayFault01Top
					fraResetAlarm01.Height = miFraResetAlarm01Height
					fraResetAlarm01.Top = miFraResetAlarm01Top
					btnResetAlarm01.Top = miBtnResetAlarm01Top
					fraTemperature01.Height = miFraTemperature01Height
					fraTemperature01.Top = miFraTemperature01Top
					lblTemperature01.Top = miLblTemperature01Top
					
					lblRelayAlarmPre02.Visible = True
					lblRelayAlarmInfo02.Visible = True
					fraAlarmPreLevel02.Visible = True
					fraAlarmInfoLevel02.Visible = True
					fraRelays02.Height = miFraRelays01Height
					fraRelays02.Top = miFraRelays01Top
					lblRelayAlarmMain02.Top = miLblRelayAlarmMain01Top
					lblRelayAlarmPre02.Top = miLblRelayAlarmPre01Top
					lblRelayFault02.Top = miLblRelayFault01Top
					fraResetAlarm02.Height = miFraResetAlarm01Height
					fraResetAlarm02.Top = miFraResetAlarm01Top
					btnResetAlarm02.Top = miBtnResetAlarm01Top
					fraTemperature02.Height = miFraTemperature01Height
					fraTemperature02.Top = miFraTemperature01Top
					lblTemperature02.Top = miLblTemperature01Top
				End If

				'OK. let's guess expected number of detectors before we really know it
				'bottom line in any case: we always request both detectors. So based on the answers we can find out if the 2nd detector is missing
				'we assume we have two detectors...unless...
				Select Case .NumberOfDetectors
					' With two detectors reported, two are expected.
					Case 2
						.NumberOfDetectorsExpected = 2
					Case Else
						' Otherwise, two are still expected when ErrorFlagsMainboard(1) And
						' ErrorFlagsMainboardValid(1) equals True, otherwise one. For example,
						' flag True with valid True gives 2, and flag True with valid False gives
						' 1.
						If (.ErrorFlagsMainboard(1) And .ErrorFlagsMainboardValid(1)) = True Then
							'we have NO answer from the mainboard at all...Most probably a single chamber
							.NumberOfDetectorsExpected = 2
						Else
							.NumberOfDetectorsExpected = 1
						End If
				End Select

                'adjust the tab pages
                If .NumberOfDetectorsExpected = 1 Then
                    ' The page count check keeps this from running on every refresh. With five
                    ' pages, removing TabPage3 and TabPage4 leaves three, and the next refresh
                    ' sees three and skips the block.
                    If TabControl1.TabPages.Count <> 3 Then
                        TabControl1.TabPages.Remove(TabPage3)
                        TabControl1.TabPages.Remove(TabPage4)
                        fraMessagesDetector02.Visible = False
                    End If
                Else
                    ' To go from three pages back to five, TabPage5 is removed and added again
                    ' after TabPage3 and TabPage4. The order of these Add calls sets the tab
                    ' order, so TabPage5 stays last.
                    If TabControl1.TabPages.Count <> 5 Then
                        TabControl1.TabPages.Remove(TabPage5)
                        TabControl1.TabPages.Add(TabPage3)
                        TabControl1.TabPages.Add(TabPage4)
                        TabControl1.TabPages.Add(TabPage5)
                        fraMessagesDetector02.Visible = True
                    End If
                End If

                'instrument specific show and hide objects (other than relays)
                lblLogicSensD01.Visible = .HasLogicSens(0)
                ' Detector 1 controls are shown according to HasLogicSens(0) and HasAirFlow(0).
                ' The temperature frame is tied to HasAirFlow, so the frame laid out above is
                ' hidden when there is no airflow.
                chkLogicSens01.Visible = .HasLogicSens(0)
                fraTemperature01.Visible = .HasAirFlow(0)
                fraAirFlow01.Visible = .HasAirFlow(0)
                lblAirflowThresholdD01.Visible = .HasAirFlow(0)
                lblAirflowThreshold01.Visible = .HasAirFlow(0)
                lblFaultDelayD01.Visible = .HasAirFlow(0)
                lblFaultDelay01.Visible = .HasAirFlow(0)
                picErrAirflowLimit01.Visible = .HasAirFlow(0)
                lblErrAirflowLimit01.Visible = .HasAirFlow(0)
                
                ' Detector 2 uses the same rules with index 1.
                lblLogicSensD02.Visible = .HasLogicSens(1)
                chkLogicSens02.Visible = .HasLogicSens(1)
                fraTemperature02.Visible = .HasAirFlow(1)
                fraAirFlow02.Visible = .HasAirFlow(1)
                lblAirflowThresholdD02.Visible = .HasAirFlow(1)
                lblAirflowThreshold02.Visible = .HasAirFlow(1)
                lblFaultDelayD02.Visible = .HasAirFlow(1)
                lblFaultDelay02.Visible = .HasAirFlow(1)
                picErrAirflowLimit02.Visible = .HasAirFlow(1)
                lblErrAirflowLimit02.Visible = .HasAirFlow(1)

                'fix position of alarm levels
                Call SetAlarmLevelPosition(fraAlarmLevel01, .AlarmLevelPercent_Main(0), 0, 100)
                ' Each of the six alarm level frames is placed by SetAlarmLevelPosition from its
                ' percent value on a 0 to 100 scale.
                Call SetAlarmLevelPosition(fraAlarmPreLevel01, .AlarmLevelPercent_Pre(0), 0, 100)
                Call SetAlarmLevelPosition(fraAlarmInfoLevel01, .AlarmLevelPercent_Info(0), 0, 100)
                Call SetAlarmLevelPosition(fraAlarmLevel02, .AlarmLevelPercent_Main(1), 0, 100)
                Call SetAlarmLevelPosition(fraAlarmPreLevel02, .AlarmLevelPercent_Pre(1), 0, 100)
                Call SetAlarmLevelPosition(fraAlarmInfoLevel02, .AlarmLevelPercent_Info(1), 0, 100)

				'fill in the graphic elements
				mclsGraph01.BargraphPointerLeft = Color.CornflowerBlue
				' The smoke bargraph is drawn from SmokelevelBargraph(0) whether or not
				' SmokeLevel(0) is NaN. Only the label text below checks for NaN. The percent
				' value is stored on the graph object and then passed back to Bargraph to draw it.
				mclsGraph01.BargraphPointerRight = Color.DarkBlue
				mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.SmokelevelBargraph(0), 0, 100) 'it's scaled 0%...100%
				mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
				' A NaN smoke level shows the "undefined" text. The imperial menu switches to
				' ObsConverter and the OBS unit label. Metric uses "#0.000", so 0.12345 shows as
				' "0.123".
				If Not Single.IsNaN(.SmokeLevel(0)) Then
					If MnuImperialToolStripMenuItem.Checked Then
						lblSmokelevel01.Text = mclsCR.ObsConverter(.SmokeLevel(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
					Else
						lblSmokelevel01.Text = Format(.SmokeLevel(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
					End If
				Else
					lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If

				' A NaN chamber value draws the bar at 0 with white pointers so it looks empty,
				' and the label shows "undefined". A valid value is formatted with "#0", so 57.6
				' shows as "58".
				If Not Single.IsNaN(.ChamberValueAbsolute(0)) Then
					mclsGraph02.BargraphPointerLeft = Color.CornflowerBlue
					mclsGraph02.BargraphPointerRight = Color.DarkBlue
					mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(.ChamberValueAbsolute(0), 0, 100) 'it's scaled 0%...100%
					mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
					lblDetectorState01.Text = Format(.ChamberValueAbsolute(0), "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNITS_PERCENT)
				Else
					mclsGraph02.BargraphPointerLeft = Color.White
					mclsGraph02.BargraphPointerRight = Color.WhiteSmoke
					mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(0, 0, 100) 'it's scaled 0%...100%
					mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
					lblDetectorState01.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If
				
				' Detector 2's smoke bargraph and label follow the same rules with index 1, drawn
				' on picGraph03.
				mclsGraph03.BargraphPointerLeft = Color.CornflowerBlue
				mclsGraph03.BargraphPointerRight = Color.DarkBlue
				mclsGraph03.BargraphPercentValue = mclsGraph03.BargraphConvertToPercent(.SmokelevelBargraph(1), 0, 100) 'it's scaled 0%...100%
				mclsGraph03.Bargraph(picGraph03, mclsGraph03.BargraphPercentValue)
				If Not Single.IsNaN(.SmokeLevel(1)) Then
					If MnuImperialToolStripMenuItem.Checked Then
						lblSmokelevel02.Text = mclsCR.ObsConverter(.SmokeLevel(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
					Else
						lblSmokelevel02.Text = Format(.SmokeLevel(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
					End If
				Else
					lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If
				
				' Detector 2's chamber value follows the same rules, drawn on picGraph04.
				If Not Single.IsNaN(.ChamberValueAbsolute(1)) Then
					mclsGraph04.BargraphPointerLeft = Color.CornflowerBlue
					mclsGraph04.BargraphPointerRight = Color.DarkBlue
					mclsGraph04.BargraphPercentValue = mclsGraph04.BargraphConvertToPercent(.ChamberValueAbsolute(1), 0, 100) 'it's scaled 0%...100%
					mclsGraph04.Bargraph(picGraph04, mclsGraph04.BargraphPercentValue)
					lblDetectorState02.Text = Format(.ChamberValueAbsolute(1), "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNITS_PERCENT)
				Else
					mclsGraph04.BargraphPointerLeft = Color.White
					mclsGraph04.BargraphPointerRight = Color.WhiteSmoke
					mclsGraph04.BargraphPercentValue = mclsGraph04.BargraphConvertToPercent(0, 0, 100) 'it's scaled 0%...100%
					mclsGraph04.Bargraph(picGraph04, mclsGraph04.BargraphPercentValue)
					lblDetectorState02.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If
				
				'fill in the overview fields
				If Not Single.IsNaN(.AirflowValue(0)) Then
					' The gauge takes CInt of the airflow, which rounds half to even, so 62.5
					' gives 62. The percent sign in the label is fixed text, not taken from the
					' language table.
					mclsGauge01.GaugePointerLeft = Color.CornflowerBlue
					mclsGauge01.GaugePointerRight = Color.DarkBlue
					
					mclsGauge01.Gauge(picGauge01, CInt(.AirflowValue(0)))
					lblAirFlow01.Text = Format(.AirflowValue(0), "#0") & " %"
				Else
					' A NaN airflow shows a yellow and gold pointer at 0 and the "undefined" text.
					mclsGauge01.GaugePointerLeft = Color.Yellow
					mclsGauge01.GaugePointerRight = Color.Gold
					mclsGauge01.Gauge(picGauge01, 0)
					lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If
				
				' Detector 2's airflow follows the same rules with index 1.
				If Not Single.IsNaN(.AirflowValue(1)) Then
					mclsGauge02.GaugePointerLeft = Color.CornflowerBlue
					mclsGauge02.GaugePointerRight = Color.DarkBlue
					mclsGauge02.Gauge(picGauge02, CInt(.AirflowValue(1)))
					lblAirFlow02.Text = Format(.AirflowValue(1), "#0") & " %"
				Else
					mclsGauge02.GaugePointerLeft = Color.Yellow
					mclsGauge02.GaugePointerRight = Color.Gold
					mclsGauge02.Gauge(picGauge02, 0)
					lblAirFlow02.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
				End If
				
				' One LEDPower value sets the power LED for both columns. A value other than
				' LED_STATE_OFF or LED_STATE_ON matches no Case, so the colour is left unchanged.
				Select Case .LEDPower
					Case LED_STATE_OFF
						picLEDPower01.BackColor = System.Drawing.Color.White
						picLEDPower02.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDPower01.BackColor = System.Drawing.Color.Lime
						picLEDPower02.BackColor = System.Drawing.Color.Lime
				End Select
				
				' The fault LED is shared by both columns in the same way and turns yellow when
				' on.
				Select Case .LEDFault
					Case LED_STATE_OFF
						picLEDFault01.BackColor = System.Drawing.Color.White
						picLEDFault02.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDFault01.BackColor = System.Drawing.Color.Yellow
						picLEDFault02.BackColor = System.Drawing.Color.Yellow
				End Select
				
				' The alarm LEDs are per detector, index 0 here, and turn red when on. Other state
				' values leave the colour unchanged.
				Select Case .LEDMainAlarm(0)
					Case LED_STATE_OFF
						picLEDAlarmLevel01.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmLevel01.BackColor = System.Drawing.Color.Red
				End Select
				
				Select Case .LEDPreAlarm(0)
					Case LED_STATE_OFF
						picLEDAlarmPreLevel01.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmPreLevel01.BackColor = System.Drawing.Color.Red
				End Select
				
				Select Case .LEDInfoAlarm(0)
					Case LED_STATE_OFF
						picLEDAlarmInfoLevel01.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmInfoLevel01.BackColor = System.Drawing.Color.Red
				End Select
				
				' Detector 2's alarm LEDs use index 1 in the same way.
				Select Case .LEDMainAlarm(1)
					Case LED_STATE_OFF
						picLEDAlarmLevel02.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmLevel02.BackColor = System.Drawing.Color.Red
				End Select
				
				Select Case .LEDPreAlarm(1)
					Case LED_STATE_OFF
						picLEDAlarmPreLevel02.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmPreLevel02.BackColor = System.Drawing.Color.Red
				End Select
				
				Select Case .LEDInfoAlarm(1)
					Case LED_STATE_OFF
						picLEDAlarmInfoLevel02.BackColor = System.Drawing.Color.White
					Case LED_STATE_ON
						picLEDAlarmInfoLevel02.BackColor = System.Drawing.Color.Red
				End Select
				
				'do we have a problem here
				If .RelayFault(0) = 0 Then 'Note: this is negative logic
					' RelayFault value 0 means the fault is active. Any other value clears it.
					lblRelayFault01.BackColor = System.Drawing.Color.Yellow 'show the fault
				Else
					lblRelayFault01.BackColor = System.Drawing.Color.White 'hide the fault
				End If
				
				' The alarm relays use positive logic. Only a value of exactly 1 gives red with
				' white text, and any other value gives white with black text.
				If .RelayMainAlarm(0) = 1 Then
					lblRelayAlarmMain01.BackColor = System.Drawing.Color.Red
					lblRelayAlarmMain01.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmMain01.BackColor = System.Drawing.Color.White
					lblRelayAlarmMain01.ForeColor = System.Drawing.Color.Black
				End If
				
				If .RelayPreAlarm(0) = 1 Then
					lblRelayAlarmPre01.BackColor = System.Drawing.Color.Red
					lblRelayAlarmPre01.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmPre01.BackColor = System.Drawing.Color.White
					lblRelayAlarmPre01.ForeColor = System.Drawing.Color.Black
				End If
				
				If .RelayInfoAlarm(0) = 1 Then
					lblRelayAlarmInfo01.BackColor = System.Drawing.Color.Red
					lblRelayAlarmInfo01.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmInfo01.BackColor = System.Drawing.Color.White
					lblRelayAlarmInfo01.ForeColor = System.Drawing.Color.Black
				End If
				
				'do we have a problem here
				If .RelayFault(1) = 0 Then 'Note: this is negative logic
					' Detector 2's relays follow the same rules with index 1.
					lblRelayFault02.BackColor = System.Drawing.Color.Yellow 'show the fault
				Else
					lblRelayFault02.BackColor = System.Drawing.Color.White 'hide the fault
				End If
				
				If .RelayMainAlarm(1) = 1 Then
					lblRelayAlarmMain02.BackColor = System.Drawing.Color.Red
					lblRelayAlarmMain02.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmMain02.BackColor = System.Drawing.Color.White
					lblRelayAlarmMain02.ForeColor = System.Drawing.Color.Black
				End If
				
				If .RelayPreAlarm(1) = 1 Then
					lblRelayAlarmPre02.BackColor = System.Drawing.Color.Red
					lblRelayAlarmPre02.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmPre02.BackColor = System.Drawing.Color.White
					lblRelayAlarmPre02.ForeColor = System.Drawing.Color.Black
				End If
				
				If .RelayInfoAlarm(1) = 1 Then
					lblRelayAlarmInfo02.BackColor = System.Drawing.Color.Red
					lblRelayAlarmInfo02.ForeColor = System.Drawing.Color.White
				Else
					lblRelayAlarmInfo02.BackColor = System.Drawing.Color.White
					lblRelayAlarmInfo02.ForeColor = System.Drawing.Color.Black
				End If
				
				'fill in the fields
				If MnuFahrenheitToolStripMenuItem.Checked Then
					' The Fahrenheit menu converts through Celsius2Fahrenheit. Celsius uses
					' "#0.0", so 23.46 shows as "23.5". Unlike smoke level, temperatures are not
					' checked for NaN here.
					lblTemperature01.Text = mclsCR.Celsius2Fahrenheit(.Temperature(0), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE_F)
					lblTemperature02.Text = mclsCR.Celsius2Fahrenheit(.Temperature(1), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE_F)
				Else
					lblTemperature01.Text = Format(.Temperature(0), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE)
					lblTemperature02.Text = Format(.Temperature(1), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE)
				End If

                ' Each detector has ten DIL switch pictures, indices 0 to 9, and each is drawn by
                ' ShowDILSwitch from its stored value.
                ShowDILSwitch(picDIL_0_01, .DIL01(0))
                ShowDILSwitch(picDIL_1_01, .DIL01(1))
                ShowDILSwitch(picDIL_2_01, .DIL01(2))
                ShowDILSwitch(picDIL_3_01, .DIL01(3))
                ShowDILSwitch(picDIL_4_01, .DIL01(4))
                ShowDILSwitch(picDIL_5_01, .DIL01(5))
                ShowDILSwitch(picDIL_6_01, .DIL01(6))
                ShowDILSwitch(picDIL_7_01, .DIL01(7))
                ShowDILSwitch(picDIL_8_01, .DIL01(8))
                ShowDILSwitch(picDIL_9_01, .DIL01(9))

                ShowDILSwitch(picDIL_0_02, .DIL02(0))
                ShowDILSwitch(picDIL_1_02, .DIL02(1))
                ShowDILSwitch(picDIL_2_02, .DIL02(2))
                ShowDILSwitch(picDIL_3_02, .DIL02(3))
                ShowDILSwitch(picDIL_4_02, .DIL02(4))
                ShowDILSwitch(picDIL_5_02, .DIL02(5))
                ShowDILSwitch(picDIL_6_02, .DIL02(6))
                ShowDILSwitch(picDIL_7_02, .DIL02(7))
                ShowDILSwitch(picDIL_8_02, .DIL02(8))
                ShowDILSwitch(picDIL_9_02, .DIL02(9))

                ' DIL bits 8 and 9 also set the fault latch and logic-sens checkboxes for each
                ' detector.
                chkFaultLatch01.Checked = .DIL01(8)
                chkFaultLatch02.Checked = .DIL02(8)
                chkLogicSens01.Checked = .DIL01(9)
                chkLogicSens02.Checked = .DIL02(9)

                If MnuImperialToolStripMenuItem.Checked = True Then
                    ' Sensitivity is formatted like the smoke level, but without a NaN check.
                    lblSensitivity01.Text = mclsCR.ObsConverter(.Sensitivity(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
                    lblSensitivity02.Text = mclsCR.ObsConverter(.Sensitivity(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
                Else
                    lblSensitivity01.Text = Format(.Sensitivity(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
                    lblSensitivity02.Text = Format(.Sensitivity(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
                End If

                'duplicate the sensitivity
                lblGraph01_10.Text = lblSensitivity01.Text
                ' These scale labels copy the finished sensitivity text, so they must be set after
                ' the sensitivity labels above.
                lblGraph03_10.Text = lblSensitivity02.Text

                ' The alarm delay is shown as the raw seconds value followed by the language's
                ' seconds word.
                lblAlarmDelay01.Text = .AlarmDelay(0) & " " & msLang_Seconds
                lblAlarmDelay02.Text = .AlarmDelay(1) & " " & msLang_Seconds

                ' The two diameter DIL bits form a two-bit code. Both off gives Large, bit 1 off
                ' with bit 2 on gives Medium, bit 1 on with bit 2 off gives Small, and both on
                ' gives VeryLarge.
                If Not .DIL01(DIL_AIRFLOW_DIAMETER_BIT1) And Not .DIL01(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold01.Text = msLang_Large
                ElseIf Not .DIL01(DIL_AIRFLOW_DIAMETER_BIT1) And .DIL01(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold01.Text = msLang_Medium
                ElseIf .DIL01(DIL_AIRFLOW_DIAMETER_BIT1) And Not .DIL01(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold01.Text = msLang_Small
                Else
                    lblAirflowThreshold01.Text = msLang_VeryLarge
                End If

                ' Detector 2's diameter code uses the same mapping on DIL02.
                If Not .DIL02(DIL_AIRFLOW_DIAMETER_BIT1) And Not .DIL02(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold02.Text = msLang_Large
                ElseIf Not .DIL02(DIL_AIRFLOW_DIAMETER_BIT1) And .DIL02(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold02.Text = msLang_Medium
                ElseIf .DIL02(DIL_AIRFLOW_DIAMETER_BIT1) And Not .DIL02(DIL_AIRFLOW_DIAMETER_BIT2) Then
                    lblAirflowThreshold02.Text = msLang_Small
                Else
                    lblAirflowThreshold02.Text = msLang_VeryLarge
                End If

				'we get the time in seconds. we need to convert it to minutes, seconds etc
				iMinutes = .FaultDelay(0) \ 60 'get the integral part
				' The \ operator on the line above gives whole minutes, and Mod gives the
				' remaining whole seconds. For example, 135 gives 2 minutes and 15 seconds.
				iSeconds = .FaultDelay(0) Mod 60 'get the fractional part
				sFaultDelayText = ""
				' A delay of zero shows "0" seconds. Otherwise each part appears only when it is
				' above zero, with a space between them when both appear. For example, 135 gives
				' "2 min 15 s", 120 gives minutes only, and 45 gives seconds only.
				If .FaultDelay(0) = 0 Then
					sFaultDelayText = 0 & " " & msLang_Seconds
				Else
					If iMinutes > 0 Then sFaultDelayText = sFaultDelayText & iMinutes & " " & msLang_Minutes
					If iSeconds > 0 Then
						If iMinutes > 0 Then
							sFaultDelayText = sFaultDelayText & " " & iSeconds & " " & msLang_Seconds
						Else
							sFaultDelayText = sFaultDelayText & iSeconds & " " & msLang_Seconds
						End If
					End If
				End If
				lblFaultDelay01.Text = sFaultDelayText
				
				' Detector 2's fault delay is built the same way from FaultDelay(1).
				iMinutes = .FaultDelay(1) \ 60 'get the integral part
				iSeconds = .FaultDelay(1) Mod 60 'get the fractional part
				sFaultDelayText = ""
				If .FaultDelay(1) = 0 Then
					sFaultDelayText = 0 & " " & msLang_Seconds
				Else
					If iMinutes > 0 Then sFaultDelayText = sFaultDelayText & iMinutes & " " & msLang_Minutes
					If iSeconds > 0 Then
						If iMinutes > 0 Then
							sFaultDelayText = sFaultDelayText & " " & iSeconds & " " & msLang_Seconds
						Else
							sFaultDelayText = sFaultDelayText & iSeconds & " " & msLang_Seconds
						End If
					End If
				End If
				lblFaultDelay02.Text = sFaultDelayText

				' The serial numbers are shown through CStr with no formatting.
				lblSerialDetector01.Text = CStr(.SerialNumberDetector(0))
				lblSerialDetector02.Text = CStr(.SerialNumberDetector(1))
				
				lblSoftwareDetector01.Text = .SoftwareDetector(0)
				lblSoftwareDetector02.Text = .SoftwareDetector(1)

				' Both columns show the same mainboard software text.
				lblSoftwareMainboard01.Text = .SoftwareMainboard
				lblSoftwareMainboard02.Text = .SoftwareMainboard

				'The labels and pictures might be a bit confusing here...normally they belong to the errors which are logged in the BIT field. This info is available via SDLC( DC0xh, DC2xh) only so far
				'If we don't have this info ore if this is a 8 bit instrument we have set some of these flags based on other information
				'As Detector or possibly Mainboard flags
				ShowErrMessagesMainboard(lblErrDetectorComFault01, picErrDetectorComFault01, FLT_DETECTOR_COM_FAULT_1)
				' Each call pairs a label and a picture with one mainboard flag constant, and
				' ShowErrMessagesMainboard shows that flag's state on them.
				ShowErrMessagesMainboard(lblErrDetectorComFault02, picErrDetectorComFault02, FLT_DETECTOR_COM_FAULT_2)
				ShowErrMessagesMainboard(lblErrMainboardComFault, picErrMainboardComFault, FLT_MAINBOARD_COM_FAULT)
				ShowErrMessagesMainboard(lblErrMainboardCommonError, picErrMainboardCommonError, FLT_COMMON_ERROR)
				
				ShowErrMessagesMainboard(lblErrAirflowTooSmall01, picErrAirflowTooSmall01, FLT_MAINBOARD_AIRFLOW_TOOSMALL_0)
				ShowErrMessagesMainboard(lblErrAirflowTooLarge01, picErrAirflowTooLarge01, FLT_MAINBOARD_AIRFLOW_TOOLARGE_0)
				ShowErrMessagesMainboard(lblErrAirflowTooSmall02, picErrAirflowTooSmall02, FLT_MAINBOARD_AIRFLOW_TOOSMALL_1)
				ShowErrMessagesMainboard(lblErrAirflowTooLarge02, picErrAirflowTooLarge02, FLT_MAINBOARD_AIRFLOW_TOOLARGE_1)

				' This call passes flag index 5 directly rather than a named constant.
				ShowErrMessagesMainboard(lblErrMainboardCutOffFault, picErrMainboardCutOffFault, 5)
				' ErrorFlagsMainboard(4) decides whether the switch-off controls are shown at all.
				' Only when it is set does flag 6 choose a red or white LED. When it is clear, the
				' colour is left as it was, but the controls are hidden just below.
				If .ErrorFlagsMainboard(4) Then
					If .ErrorFlagsMainboard(6) Then
						picLEDSwitchOff01.BackColor = System.Drawing.Color.Red
						picLEDSwitchOff02.BackColor = System.Drawing.Color.Red
					Else
						picLEDSwitchOff01.BackColor = System.Drawing.Color.White
						picLEDSwitchOff02.BackColor = System.Drawing.Color.White
					End If
				End If
				picSwitchOff01.Visible = .ErrorFlagsMainboard(4)
				picSwitchOff02.Visible = .ErrorFlagsMainboard(4)
				picLEDSwitchOff01.Visible = .ErrorFlagsMainboard(4)
				picLEDSwitchOff02.Visible = .ErrorFlagsMainboard(4)
				lblLEDSwitchOff01.Visible = .ErrorFlagsMainboard(4)
				lblLEDSwitchOff02.Visible = .ErrorFlagsMainboard(4)
				
				' The detector-level flags use the same constants for both columns, read through
				' the detector 1 and detector 2 routines.
				ShowErrMessagesDetector01(lblErrDetectorFault01, picErrDetectorFault01, FLT_DETECTOR_FAULT)
				ShowErrMessagesDetector01(lblErrProgramFault01, picErrProgramFault01, FLT_PROGRAM_FAULT)
				ShowErrMessagesDetector01(lblErrDetectorDusty01, picErrDetectorDusty01, FLT_DETECTOR_DUSTY)
				ShowErrMessagesDetector01(lblErrAirPressure01, picErrAirPressure01, FLT_AIR_PRESSURE) 'this fault is shown in the high level Detector tab
				ShowErrMessagesDetector01(lblErrAirflowLimit01, picErrAirflowLimit01, FLT_AIRFLOW_TOO_LOW) 'this fault is shown in the high level Detector tab
				
				' Detector 2's error indicators are filled through ShowErrMessagesDetector02 with
				' the same constants.
				ShowErrMessagesDetector02(lblErrDetectorFault02, picErrDetectorFault02, FLT_DETECTOR_FAULT)
				ShowErrMessagesDetector02(lblErrProgramFault02, picErrProgramFault02, FLT_PROGRAM_FAULT)
				ShowErrMessagesDetector02(lblErrDetectorDusty02, picErrDetectorDusty02, FLT_DETECTOR_DUSTY)
				ShowErrMessagesDetector02(lblErrAirPressure02, picErrAirPressure02, FLT_AIR_PRESSURE) 'this fault is shown in the high level Detector tab
				ShowErrMessagesDetector02(lblErrAirflowLimit02, picErrAirflowLimit02, FLT_AIRFLOW_TOO_LOW) 'this fault is shown in the high level Detector tab

				' Logging runs only after every display step has succeeded, and only while the
				' logger window is open and its menu item is visible.
				If mbLoggerWindowsIsOpen And MnuLoggerToolStripMenuItem.Visible Then DataLog()
			End With
		Catch ex As Exception
			
		End Try
	End Sub
End Class
