' Turns one device data record into the state of the display form. The byte array is used only for
' its timestamp; every other value is read from the shared mclsM08HTTSLSNData object, so that
' object has to hold the current record before ShowDeviceData is called. ShowDeviceData first
' fixes the layout: the title, which alarm frames show for the device number, and which tab pages
' show for the expected detector count. It then fills bargraphs, gauges, LEDs, settings text and
' error indicators for both detectors, and finally feeds the logger when that window is open.
' Error indicators are drawn by ShowErrMessagesMainboard and the per-detector helpers, each
' mapping one flag bit to a picture box with active, saved or idle state.
Option Strict Off
Option Explicit On
Partial Public Class frmM08HTTSLSNDisplay
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes every control from mclsM08HTTSLSNData in a fixed order. The whole body sits in one
    ''' Try whose Catch is empty, so an exception at any step silently leaves all later controls
    ''' showing what the previous call put there.
    ''' </summary>
    Private Sub ShowDeviceData(ByRef adata() As Byte)

        Try
            Dim sFaultDelayText As String
            Dim iMinutes As Integer
            Dim iSeconds As Integer

            With mclsM08HTTSLSNData

                ' DeviceType is blanked before the title is built, so for a device named "X" the
                ' title reads "X " followed by three spaces, the timestamp in brackets and three
                ' spaces.
                .DeviceType = ""
                .DeviceTimeStamp = GetArrayTimeStamp(adata)
                Me.Text = (.DeviceName & " " & .DeviceType & "   [" & .DeviceTimeStamp.ToString & "]   ")
                If DiagFileName <> "" Then
                    ' The diagnostic file name is appended only when DiagFileName is not empty,
                    ' after the timestamp bracket.
                    Me.Text = Me.Text & "   [" & DiagFileName & "]"
                End If

                'Visualisation of alarm levels is different for the LSNC...
                'simply no display of alarm levels (LSNC is a air flow measuring device
                'without alarms...
                If (.DeviceNumber = 9 Or .DeviceNumber = 28) Then
                    ' Device numbers 9 and 28 hide both the pre-alarm and info-alarm frames of
                    ' both detectors; the main alarm level frames are never hidden here.
                    fraAlarmPreLevel01.Visible = False
                    fraAlarmInfoLevel01.Visible = False
                    fraAlarmPreLevel02.Visible = False
                    fraAlarmInfoLevel02.Visible = False

                ElseIf (.DeviceNumber = 20) Then

                    ' Device number 20 keeps the pre-alarm frames but hides the info-alarm frames.
                    fraAlarmPreLevel01.Visible = True
                    fraAlarmInfoLevel01.Visible = False
                    fraAlarmPreLevel02.Visible = True
                    fraAlarmInfoLevel02.Visible = False
                Else
                    ' Every other device number shows all four pre and info frames, which also
                    ' undoes any hiding left from an earlier record of another device.
                    fraAlarmPreLevel01.Visible = True
                    fraAlarmInfoLevel01.Visible = True
                    fraAlarmPreLevel02.Visible = True
                    fraAlarmInfoLevel02.Visible = True
                End If

                'Depending on the detector interface an the detector type, adjust the labels
                'for input masking
                Select Case .NumberOfDetectors
                    Case 2
                        ' A reported count of 2 always means two detectors are expected.
                        .NumberOfDetectorsExpected = 2
                    Case Else
                        ' With any other count, a second detector is still expected when mainboard
                        ' bit 1 is both set and valid; bit 1 is the same bit shown on
                        ' lblErrDetectorComFault02 below. Otherwise one detector is expected.
                        If .ErrorFlagsMainboard(1) And .ErrorFlagsMainboardValid(1) Then
                            .NumberOfDetectorsExpected = 2
                        Else
                            .NumberOfDetectorsExpected = 1
                        End If
                End Select

                If (.NumberOfDetectorsExpected = 1) Then
                    ' The tab count makes this step repeatable on every record: with 3 pages the
                    ' second-detector page is already gone, so nothing is removed twice.
                    If (TabControl1.TabPages.Count = 3) Then
                    Else
                        ' One detector: TabPage2 is removed and the detector 2 message and
                        ' detector frames are hidden.
                        TabControl1.TabPages.Remove(TabPage2)
                        fraMessagesDetector02.Visible = False
                        fraDetector02.Visible = False
                    End If


                Else
                    ' With 4 pages the full set is already present and the order is left alone.
                    If (TabControl1.TabPages.Count = 4) Then
                    Else
                        ' Add always appends at the end, so TabPage3 and TabPage4 are taken out
                        ' first and re-added after TabPage2; this restores the order 2, 3, 4
                        ' instead of leaving TabPage2 last.
                        TabControl1.TabPages.Remove(TabPage4)
                        TabControl1.TabPages.Remove(TabPage3)
                        TabControl1.TabPages.Add(TabPage2)
                        TabControl1.TabPages.Add(TabPage3)
                        TabControl1.TabPages.Add(TabPage4)
                        fraMessagesDetector02.Visible = True
                        fraDetector02.Visible = True
                    End If
                End If

                'Visualisation depending on the availability of logic sensation / fault delays
                'and the airflow limits
                lblLogicSensD01.Visible = (.HasLogicSens(0))
                ' Logic sensitivity label and checkbox follow HasLogicSens for detector 1, index
                ' 0.
                chkLogicSens01.Visible = (.HasLogicSens(0))
                ' The temperature frame, airflow frame, airflow threshold, fault delay and airflow
                ' limit error indicator of detector 1 all follow the single HasAirFlow flag.
                fraTemperature01.Visible = (.HasAirFlow(0))
                fraAirFlow01.Visible = (.HasAirFlow(0))
                lblAirflowThresholdD01.Visible = (.HasAirFlow(0))
                lblAirflowThreshold01.Visible = (.HasAirFlow(0))
                lblFaultDelayD01.Visible = (.HasAirFlow(0))
                lblFaultDelay01.Visible = (.HasAirFlow(0))
                picErrAirflowLimit01.Visible = (.HasAirFlow(0))
                lblErrAirflowLimit01.Visible = (.HasAirFlow(0))

                ' Same visibility rules for detector 2, index 1.
                lblLogicSensD02.Visible = (.HasLogicSens(1))
                chkLogicSens02.Visible = (.HasLogicSens(1))
                fraTemperature02.Visible = (.HasAirFlow(1))
                fraAirFlow02.Visible = (.HasAirFlow(1))
                lblAirflowThresholdD02.Visible = (.HasAirFlow(1))
                lblAirflowThreshold02.Visible = (.HasAirFlow(1))
                lblFaultDelayD02.Visible = (.HasAirFlow(1))
                lblFaultDelay02.Visible = (.HasAirFlow(1))
                picErrAirflowLimit02.Visible = (.HasAirFlow(1))
                lblErrAirflowLimit02.Visible = (.HasAirFlow(1))

                'Alarm level bargraphs
                SetAlarmLevelPosition(fraAlarmLevel01, .LSN_AlarmLevelPercent_Main(0), 0, 100)
                ' All six alarm level positions use the fixed range 0 to 100, matching the percent
                ' values passed in.
                SetAlarmLevelPosition(fraAlarmPreLevel01, .LSN_AlarmLevelPercent_Pre(0), 0, 100)
                SetAlarmLevelPosition(fraAlarmInfoLevel01, .LSN_AlarmLevelPercent_Info(0), 0, 100)
                SetAlarmLevelPosition(fraAlarmLevel02, .LSN_AlarmLevelPercent_Main(1), 0, 100)
                SetAlarmLevelPosition(fraAlarmPreLevel02, .LSN_AlarmLevelPercent_Pre(1), 0, 100)
                SetAlarmLevelPosition(fraAlarmInfoLevel02, .LSN_AlarmLevelPercent_Info(1), 0, 100)

                'smokelevel 1
                mclsGraph01.BargraphPointerLeft = Color.CornflowerBlue
                mclsGraph01.BargraphPointerRight = Color.DarkBlue
                ' The smoke bargraph is always drawn from SmokelevelBargraph, even when SmokeLevel
                ' below is NaN and the label reads n/a.
                mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.SmokelevelBargraph(0), 0, 100)
                mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
                If Not Single.IsNaN(.SmokeLevel(0)) Then
                    If MnuImperialToolStripMenuItem.Checked Then
                        ' Imperial units pass the value through ObsConverter and use label text
                        ' 50; otherwise the raw value is formatted with three decimals and label
                        ' text 49, e.g. 0.1234 becomes "0.123".
                        lblSmokelevel01.Text = mclsCR.ObsConverter(.SmokeLevel(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
                    Else
                        lblSmokelevel01.Text = Format(.SmokeLevel(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
                    End If
                Else
                    ' A NaN smoke level shows the n/a text, label 58.
                    lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If

                'ChamberValue01
                If Not Single.IsNaN(.ChamberValueAbsolute(0)) Then
                    mclsGraph02.BargraphPointerLeft = Color.CornflowerBlue
                    mclsGraph02.BargraphPointerRight = Color.DarkBlue
                    ' A valid chamber value is drawn with blue pointers and shown rounded to a
                    ' whole number, e.g. 47.6 shows as "48" with label text 36.
                    mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(.ChamberValueAbsolute(0), 0, 100)
                    mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
                    lblDetectorState01.Text = Format(.ChamberValueAbsolute(0), "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
                Else
                    ' A NaN chamber value switches to white pointers and draws the bar at 0, so
                    ' the bar looks empty instead of showing the last value.
                    mclsGraph02.BargraphPointerLeft = Color.White
                    mclsGraph02.BargraphPointerRight = Color.WhiteSmoke
                    mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(0, 0, 100)
                    mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
                    lblDetectorState01.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If

                'smokelevel 2
                mclsGraph03.BargraphPointerLeft = Color.CornflowerBlue
                mclsGraph03.BargraphPointerRight = Color.DarkBlue
                ' Second smoke level uses graph 3 and index 1, with the same rules as the first.
                mclsGraph03.BargraphPercentValue = mclsGraph03.BargraphConvertToPercent(.SmokelevelBargraph(1), 0, 100)
                mclsGraph03.Bargraph(picGraph03, mclsGraph03.BargraphPercentValue)
                If Not Single.IsNaN(.SmokeLevel(1)) Then
                    If MnuImperialToolStripMenuItem.Checked Then
                        lblSmokelevel02.Text = mclsCR.ObsConverter(.SmokeLevel(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
                    Else
                        lblSmokelevel02.Text = Format(.SmokeLevel(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
                    End If
                Else
                    lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If

                'ChamberValue02
                If Not Single.IsNaN(.ChamberValueAbsolute(1)) Then
                    ' Second chamber value uses graph 4 and index 1, with the same NaN handling as
                    ' the first.
                    mclsGraph04.BargraphPointerLeft = Color.CornflowerBlue
                    mclsGraph04.BargraphPointerRight = Color.DarkBlue
                    mclsGraph04.BargraphPercentValue = mclsGraph04.BargraphConvertToPercent(.ChamberValueAbsolute(1), 0, 100)
                    mclsGraph04.Bargraph(picGraph04, mclsGraph04.BargraphPercentValue)
                    lblDetectorState02.Text = Format(.ChamberValueAbsolute(1), "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
                Else
                    mclsGraph04.BargraphPointerLeft = Color.White
                    mclsGraph04.BargraphPointerRight = Color.WhiteSmoke
                    mclsGraph04.BargraphPercentValue = mclsGraph04.BargraphConvertToPercent(0, 0, 100)
                    mclsGraph04.Bargraph(picGraph04, mclsGraph04.BargraphPercentValue)
                    lblDetectorState02.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If

                'Airflow gauge 1
                If Not Single.IsNaN(.AirflowValue(0)) Then
                    mclsGauge01.GaugePointerLeft = System.Drawing.Color.CornflowerBlue
                    mclsGauge01.GaugePointerRight = System.Drawing.Color.DarkBlue
                    ' CInt rounds half to even, so an airflow of 72.5 draws the gauge at 72 while
                    ' the label, formatted with "#0", shows 73.
                    mclsGauge01.Gauge(picGauge01, CInt(.AirflowValue(0)))
                    lblAirFlow01.Text = Format(.AirflowValue(0), "#0") & " %"
                Else
                    ' A NaN airflow draws the gauge at 0 with yellow and gold pointers, marking it
                    ' as missing instead of a true zero flow.
                    mclsGauge01.GaugePointerLeft = System.Drawing.Color.Yellow
                    mclsGauge01.GaugePointerRight = System.Drawing.Color.Gold
                    mclsGauge01.Gauge(picGauge01, 0)
                    lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If
                'Airflow gauge 2
                If Not Single.IsNaN(.AirflowValue(1)) Then
                    ' Second airflow gauge, same rules with index 1.
                    mclsGauge02.GaugePointerLeft = System.Drawing.Color.CornflowerBlue
                    mclsGauge02.GaugePointerRight = System.Drawing.Color.DarkBlue
                    mclsGauge02.Gauge(picGauge02, CInt(.AirflowValue(1)))
                    lblAirFlow02.Text = Format(.AirflowValue(1), "#0") & " %"
                Else
                    mclsGauge02.GaugePointerLeft = System.Drawing.Color.Yellow
                    mclsGauge02.GaugePointerRight = System.Drawing.Color.Gold
                    mclsGauge02.Gauge(picGauge02, 0)
                    lblAirFlow02.Text = GetLanguageTableLabelText(LABELPREFIX & 58) 'n/a
                End If

                ' Only states 0 and 2 are handled; any other LEDPower value leaves both power LEDs
                ' in their previous colour. One power state drives the LED on both detector pages.
                Select Case .LEDPower
                    Case 0 'OFF
                        picLEDPower01.BackColor = Color.White
                        picLEDPower02.BackColor = Color.White
                    Case 2 'ON
                        picLEDPower01.BackColor = Color.Lime
                        picLEDPower02.BackColor = Color.Lime
                End Select

                ' The fault LED works the same way and is shown yellow on both pages when on.
                Select Case .LEDFault
                    Case 0 'OFF
                        picLEDFault01.BackColor = Color.White
                        picLEDFault02.BackColor = Color.White
                    Case 2 'ON
                        picLEDFault01.BackColor = Color.Yellow
                        picLEDFault02.BackColor = Color.Yellow
                End Select

                'state "LSN ready"..LED's are on common place
                lblLSNready01.Visible = .ErrorFlagsMainboardValid(7)
                ' The LSN ready indicator on both pages is shown or hidden by the validity of
                ' mainboard bit 7, like the error indicators.
                lblLSNready02.Visible = .ErrorFlagsMainboardValid(7)
                picLEDLSNready01.Visible = .ErrorFlagsMainboardValid(7)
                picLEDLSNready02.Visible = .ErrorFlagsMainboardValid(7)
                lblLEDLSNready01.Visible = .ErrorFlagsMainboardValid(7)
                lblLEDLSNready02.Visible = .ErrorFlagsMainboardValid(7)
                If mclsM08HTTSLSNData.ErrorFlagsMainboard(7) Then
                    ' When bit 7 is set, LSN ready is shown lime with the active legend image,
                    ' unlike error bits, which turn yellow.
                    picLEDLSNready01.Image = picErrActLegend.Image
                    picLEDLSNready02.Image = picErrActLegend.Image

                    picLEDLSNready01.BackColor = Color.Lime
                    picLEDLSNready02.BackColor = Color.Lime
                Else
                    If mclsM08HTTSLSNData.ErrorFlagsMainboardSaved(7) Then
                        ' If only the saved copy of bit 7 is set, the colour goes white but the
                        ' image is not touched, so it keeps whichever image an earlier call gave
                        ' it.
                        picLEDLSNready01.BackColor = Color.White
                        picLEDLSNready02.BackColor = Color.White
                    Else
                        ' Neither set: active legend image on white.
                        picLEDLSNready01.Image = picErrActLegend.Image
                        picLEDLSNready02.Image = picErrActLegend.Image
                        picLEDLSNready01.BackColor = Color.White
                        picLEDLSNready02.BackColor = Color.White
                    End If
                End If

                'state LED's ...level
                'detector 1
                Select Case .LEDMainAlarm(0)
                    ' Detector LEDs use the same 0/2 rule as the power LED, red when on; other
                    ' values keep the last colour.
                    Case 0 'OFF
                        picLEDAlarmLevel01.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmLevel01.BackColor = Color.Red
                End Select

                Select Case .LEDPreAlarm(0)
                    Case 0 'OFF
                        picLEDAlarmPreLevel01.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmPreLevel01.BackColor = Color.Red
                End Select

                Select Case .LEDInfoAlarm(0)
                    Case 0 'OFF
                        picLEDAlarmInfoLevel01.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmInfoLevel01.BackColor = Color.Red
                End Select

                'detector 2
                Select Case .LEDMainAlarm(1)
                    Case 0 'OFF
                        picLEDAlarmLevel02.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmLevel02.BackColor = Color.Red
                End Select

                Select Case .LEDPreAlarm(1)
                    Case 0 'OFF
                        picLEDAlarmPreLevel02.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmPreLevel02.BackColor = Color.Red
                End Select

                Select Case .LEDInfoAlarm(1)
                    Case 0 'OFF
                        picLEDAlarmInfoLevel02.BackColor = Color.White
                    Case 2 'ON
                        picLEDAlarmInfoLevel02.BackColor = Color.Red
                End Select

                If MnuFahrenheitToolStripMenuItem.Checked Then
                    ' Fahrenheit passes each temperature to Celsius2Fahrenheit with second
                    ' argument 1 and label text 18; Celsius formats with one decimal and label 17,
                    ' e.g. 21.46 shows "21.5". Both detectors' temperatures are written whether or
                    ' not their frames are visible.
                    lblTemperature01.Text = mclsCR.Celsius2Fahrenheit(.Temperature(0), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & 18) 'Fahrenheit
                    lblTemperature02.Text = mclsCR.Celsius2Fahrenheit(.Temperature(1), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & 18) 'Fahrenheit
                Else
                    lblTemperature01.Text = Format(.Temperature(0), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & 17) 'Celsius
                    lblTemperature02.Text = Format(.Temperature(1), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & 17) 'Celsius
                End If

                'Fault Latch 1, Logic Selection 1 and Fault Latch 2, Logic selection 2
                chkFaultLatch01.Checked = .LSNFunctionsDetector01(1)
                ' Index 1 of each detector's LSN function flags drives the fault latch box and
                ' index 0 drives the logic sensitivity box.
                chkFaultLatch02.Checked = .LSNFunctionsDetector02(1)
                chkLogicSens01.Checked = .LSNFunctionsDetector01(0)
                chkLogicSens02.Checked = .LSNFunctionsDetector02(0)

                'Sensitivities LSN1 and LSN2
                If MnuImperialToolStripMenuItem.Checked Then
                    ' Sensitivity uses the same unit choice as the smoke level: ObsConverter and
                    ' label 50, or three decimals and label 49.
                    lblSensitivity01.Text = mclsCR.ObsConverter(.Sensitivity(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50) 'means "%/m"
                    lblSensitivity02.Text = mclsCR.ObsConverter(.Sensitivity(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50) 'means "%/m"
                Else
                    lblSensitivity01.Text = Format(.Sensitivity(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49) 'means "dB/m"
                    lblSensitivity02.Text = Format(.Sensitivity(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49) 'means "dB/m"
                End If

                ' The bargraph captions copy the sensitivity labels, so these lines must stay
                ' after the sensitivity text is set.
                lblGraph01_10.Text = lblSensitivity01.Text
                lblGraph03_10.Text = lblSensitivity02.Text

                'Alarm delay
                lblAlarmDelay01.Text = .AlarmDelay(0) & " " & msLang_Seconds
                ' Alarm delays are shown as the raw number followed by the localized word for
                ' seconds.
                lblAlarmDelay02.Text = .AlarmDelay(1) & " " & msLang_Seconds

                'Airflow limit
                Select Case .LSNAirflowLimit(0)
                    ' Airflow limits 1 to 4 map to small, medium, large and very large; any other
                    ' value leaves the previous text in place.
                    Case 1
                        lblAirflowThreshold01.Text = msLang_Small
                    Case 2
                        lblAirflowThreshold01.Text = msLang_Medium
                    Case 3
                        lblAirflowThreshold01.Text = msLang_Large
                    Case 4
                        lblAirflowThreshold01.Text = msLang_VeryLarge
                End Select
                ' Same mapping for detector 2.
                Select Case .LSNAirflowLimit(1)
                    Case 1
                        lblAirflowThreshold02.Text = msLang_Small
                    Case 2
                        lblAirflowThreshold02.Text = msLang_Medium
                    Case 3
                        lblAirflowThreshold02.Text = msLang_Large
                    Case 4
                        lblAirflowThreshold02.Text = msLang_VeryLarge
                End Select

                'Fault delay
                iMinutes = .FaultDelay(0) \ 60
                iSeconds = .FaultDelay(0) Mod 60
                sFaultDelayText = ""
                ' Zero needs its own branch because both parts would be 0 and the text would stay
                ' empty; it shows "0" and the word for seconds.
                If .FaultDelay(0) = 0 Then
                    sFaultDelayText = 0 & " " & msLang_Seconds
                Else
                    If iMinutes > 0 Then
                        sFaultDelayText = sFaultDelayText & iMinutes & " " & msLang_Minutes
                    End If
                    If iSeconds > 0 Then
                        ' The separating space is added only when minutes were written first.
                        If iMinutes > 0 Then
                            sFaultDelayText = sFaultDelayText & " " & iSeconds & " " & msLang_Seconds
                        Else
                            sFaultDelayText = sFaultDelayText & iSeconds & " " & msLang_Seconds
                        End If
                    End If
                End If
                ' A negative delay makes both parts zero or negative, so neither part is appended
                ' and the label becomes empty.
                lblFaultDelay01.Text = sFaultDelayText
                ' Same formatting for detector 2, reusing the same work variables after they are
                ' reset.
                iMinutes = .FaultDelay(1) \ 60
                iSeconds = .FaultDelay(1) Mod 60
                sFaultDelayText = ""
                If .FaultDelay(1) = 0 Then
                    sFaultDelayText = 0 & " " & msLang_Seconds
                Else
                    If iMinutes > 0 Then
                        sFaultDelayText = sFaultDelayText & iMinutes & " " & msLang_Minutes
                    End If
                    If iSeconds > 0 Then
                        If iMinutes > 0 Then
                            sFaultDelayText = sFaultDelayText & " " & iSeconds & " " & msLang_Seconds
                        Else
                            sFaultDelayText = sFaultDelayText & iSeconds & " " & msLang_Seconds
                        End If
                    End If
                End If
                lblFaultDelay02.Text = sFaultDelayText

                'Serial numbers and software versions
                lblSerialDetector01.Text = .SerialNumberDetector(0)
                ' Serial numbers and detector software are per detector, while mainboard software
                ' is single.
                lblSerialDetector02.Text = .SerialNumberDetector(1)
                lblSoftwareDetector01.Text = .SoftwareDetector(0)
                lblSoftwareDetector02.Text = .SoftwareDetector(1)
                lblSoftwareMainboard01.Text = .SoftwareMainboard

                'mainboard
                ShowErrMessagesMainboard(lblErrDetectorComFault01, picErrDetectorComFault01, 0)
                ShowErrMessagesMainboard(lblErrDetectorComFault02, picErrDetectorComFault02, 1)
                ShowErrMessagesMainboard(lblErrMainboardComFault, picErrMainboardComFault, 2)
                ShowErrMessagesMainboard(lblErrMainboardCommonError, picErrMainboardCommonError, 3)

                ShowErrMessagesMainboard(lblErrAirflowTooSmall01, picErrAirflowTooSmall01, 12)
                ShowErrMessagesMainboard(lblErrAirflowTooLarge01, picErrAirflowTooLarge01, 13)
                ShowErrMessagesMainboard(lblErrAirflowTooSmall02, picErrAirflowTooSmall02, 14)
                ShowErrMessagesMainboard(lblErrAirflowTooLarge02, picErrAirflowTooLarge02, 15)


                ShowErrMessagesMainboard(lblErrMainboardWrongSens01, picErrMainboardWrongSens01, 10)
                ShowErrMessagesMainboard(lblErrMainboardWrongSens02, picErrMainboardWrongSens02, 11)
                ShowErrMessagesMainboard(lblErrMainboardWrongLabel01, picErrMainboardWrongLabel01, 8)
                ShowErrMessagesMainboard(lblErrMainboardWrongLabel02, picErrMainboardWrongLabel02, 9)

                'detector 1
                ShowErrMessagesDetector01(lblErrDetectorFault01, picErrDetectorFault01, 0)
                ShowErrMessagesDetector01(lblErrProgramFault01, picErrProgramFault01, 1)
                ShowErrMessagesDetector01(lblErrDetectorDusty01, picErrDetectorDusty01, 2)
                ShowErrMessagesDetector01(lblErrAirPressure01, picErrAirPressure01, 3)
                ShowErrMessagesDetector01(lblErrAirflowLimit01, picErrAirflowLimit01, 4)

                'detector 2
                ShowErrMessagesDetector02(lblErrDetectorFault02, picErrDetectorFault02, 0)
                ShowErrMessagesDetector02(lblErrProgramFault02, picErrProgramFault02, 1)
                ShowErrMessagesDetector02(lblErrDetectorDusty02, picErrDetectorDusty02, 2)
                ShowErrMessagesDetector02(lblErrAirPressure02, picErrAirPressure02, 3)
                ShowErrMessagesDetector02(lblErrAirflowLimit02, picErrAirflowLimit02, 4)

                ' Logging runs only when the logger window is open and its menu item is visible,
                ' and only after every control has been refreshed.
                If mbLoggerWindowsIsOpen And MnuLoggerToolStripMenuItem.Visible Then
                    DataLog()
                End If

            End With

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows one mainboard error bit. The valid flag decides whether label and box are visible at
    ''' all; the current flag, then the saved flag, decide the look.
    ''' </summary>
    Private Sub ShowErrMessagesMainboard(ByRef objErrLabel As Label, ByRef objErrPictureBox As PictureBox, ByVal iBitIndex As Integer)
        Try
            With objErrLabel
                .Visible = mclsM08HTTSLSNData.ErrorFlagsMainboardValid(iBitIndex)
            End With
            With objErrPictureBox
                .Visible = mclsM08HTTSLSNData.ErrorFlagsMainboardValid(iBitIndex)
                ' Current flag set: active legend image on yellow.
                If mclsM08HTTSLSNData.ErrorFlagsMainboard(iBitIndex) Then
                    .Image = Me.picErrActLegend.Image
                    .BackColor = Color.Yellow
                Else
                    ' Current flag clear but saved flag set: saved legend image on white, so a
                    ' past error stays visible after it clears.
                    If mclsM08HTTSLSNData.ErrorFlagsMainboardSaved(iBitIndex) Then
                        .Image = Me.picErrSavLegend.Image
                        .BackColor = Color.White
                    Else
                        ' Neither set: active legend image on white, the idle look.
                        .Image = Me.picErrActLegend.Image
                        .BackColor = Color.White
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows one detector 1 error bit in the same three states as the mainboard version, reading
    ''' ErrorFlagsDetector01 and ErrorFlagsDetectorSaved01. It does not change visibility, which is
    ''' left to other code such as the HasAirFlow step above.
    ''' </summary>
    Private Sub ShowErrMessagesDetector01(ByRef objErrLabel As Label, ByRef objErrPictureBox As PictureBox, ByVal iBitIndex As Integer)
        Try
            With objErrPictureBox
                ' Active wins over saved, so a bit that is both current and saved shows yellow.
                If mclsM08HTTSLSNData.ErrorFlagsDetector01(iBitIndex) Then
                    .Image = Me.picErrActLegend.Image
                    .BackColor = Color.Yellow
                Else
                    If mclsM08HTTSLSNData.ErrorFlagsDetectorSaved01(iBitIndex) Then
                        .Image = Me.picErrSavLegend.Image
                        .BackColor = Color.White
                    Else
                        ' With no current or saved flag, the box returns to the idle active image
                        ' on white.
                        .Image = Me.picErrActLegend.Image
                        .BackColor = Color.White
                    End If
                End If

            End With
        Catch ex As Exception
        End Try
    End Sub

End Class
