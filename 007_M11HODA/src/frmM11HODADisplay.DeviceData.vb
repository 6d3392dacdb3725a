' Fills this diagnostic display form from two inputs: a language table passed to ParamIn and a raw
' byte message passed to DataIn. ParamIn has to run first, because every caption lookup in
' GetLanguageTableLabelText reads the DiagDataSet it stores. DataIn picks a device name from byte
' 2 and reads the optional string parameters into shared form fields. It then lets mclsM11HODAData
' decode the message and, on success, calls ShowDeviceData, which reads the decoded properties
' back to paint labels, bar graph, gauge, status lamps, error icons and DIL switches. The menu
' handlers do no work of their own: they raise events for the owning code to handle.
Option Strict Off
Option Explicit On


Imports CommonRes.clsCommonRessources

Partial Public Class frmM11HODADisplay
    Inherits System.Windows.Forms.Form



'#Region "Declarations"
'************************************************************************************************
'** Declarations
'************************************************************************************************


'#End Region


'#Region "Common Data Input"
'************************************************************************************************
'** Common Data Input
'************************************************************************************************
    Friend Sub ParamIn(ByVal objParamDataSet As DataSet)
        ' Any exception ends the captioning at the failing line and is swallowed, so captions
        ' further down keep whatever text they had before.
        Try
            ' Stored before any lookup, because GetLanguageTableLabelText reads DiagDataSet on
            ' every call, including the later calls from ShowDeviceData.
            DiagDataSet = objParamDataSet

            'Language File
            MnuFileToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(2))
            MnuLoadToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(3)) 'Load
            MnuSaveToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(11)) 'Save as
            MnuCloseToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(4)) 'Close
            ' Language Tage Page Report
            MnuReportToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(12))
            MnuCreateToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(13))
            'Language Tage Page Settings
            MnuSettingsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(5))
            MnuCOMPortToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(6))
            MnuLanguageToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(7))
            ' temperature
            MnuTemperatureToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(16)) 'Temperature
            MnuCelsiusToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(17)) 'Grad Celsius
            MnuFahrenheitToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(18)) 'Grad Fahrenheit
            'Languge Tage Page Help
            MnuHelpToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(8))
            MnuInfoToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(9))

            ' Cached in fields so that later code can use these texts without scanning the table
            ' again.
            msLang_PrintDate = GetLanguageTableLabelText(LABELPREFIX & CStr(31))
            msLang_frmReportCommentHeadline = GetLanguageTableLabelText(LABELPREFIX & CStr(26))

            ' The minute and second texts go through mclsCR.ClearDescription before they are
            ' cached, and ShowDeviceData uses these cached forms to build the fault delay text.
            Dim sMinutesText As String = GetLanguageTableLabelText(LABELPREFIX & CStr(71)) 'Minutes
            msLang_Minutes = mclsCR.ClearDescription(sMinutesText)
            Dim sSecondsText As String = GetLanguageTableLabelText(LABELPREFIX & CStr(22))
            msLang_Seconds = mclsCR.ClearDescription(sSecondsText)

            ' The culture name is checked for the literal substring "fr-FR", so a French UI gets a
            ' fixed caption for this label and every other culture gets table entry 60.
            If System.Globalization.CultureInfo.CurrentUICulture.Name.Contains("fr-FR") Then ' set specifique
                lblO2MeasureOff.Text = "Coupé"
            Else
                lblO2MeasureOff.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(60))
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up a caption in the first table of DiagDataSet, with column 0 as the key and column 1
    ''' as the text, and returns the first row whose key equals sLabelName.
    ''' </summary>
    Private Function GetLanguageTableLabelText(ByVal sLabelName As String) As String
        ' Default result, returned when there is no table, fewer than two columns, no rows, no
        ' matching key, or an exception during the scan.
        Dim sResult As String = "n.a."

        Try
            Dim nRowCount As Integer
            Dim nColumnCount As Integer

            ' The variable is named for columns, but this first check counts tables, and it exits
            ' when the dataset has none.
            nColumnCount = DiagDataSet.Tables.Count
            If nColumnCount < 1 Then
                GetLanguageTableLabelText = sResult
                Exit Function
            End If

            ' Two columns are required, because the key is read from column 0 and the text from
            ' column 1.
            nColumnCount = DiagDataSet.Tables(0).Columns.Count
            If nColumnCount < 2 Then
                GetLanguageTableLabelText = sResult
                Exit Function
            End If

            nRowCount = DiagDataSet.Tables(0).Rows.Count
            If nRowCount < 1 Then
                GetLanguageTableLabelText = sResult
                Exit Function
            End If


            Dim nLauf As Integer
            ' This is a linear scan on every call, and ShowDeviceData makes several calls for each
            ' received message, so the cost grows with the size of the table.
            For nLauf = 0 To (nRowCount - 1)

                ' With Option Strict Off, the cell object is compared with the string late-bound,
                ' and the first matching row wins, so a duplicate key further down is never
                ' reached.
                If sLabelName = DiagDataSet.Tables(0).Rows(nLauf)(0) Then
                    sResult = CStr(DiagDataSet.Tables(0).Rows(nLauf)(1))
                    Exit For
                End If

            Next nLauf

        Catch ex As System.Exception

        End Try


        ' Reached after a match, after a failed scan, and after an exception alike, so the caller
        ' always gets either a caption or the default text.
        GetLanguageTableLabelText = sResult
    End Function


    ''' <summary>
    ''' Entry point for each diagnostic message, where aData is the raw frame and asParam holds
    ''' optional settings by position. bAllowTX is not read in this method.
    ''' </summary>
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)
        ' A frame shorter than three bytes, or a parameter that CByte cannot convert, raises an
        ' exception here, and the handler at the end only sets the window title, so the rest of
        ' the steps are skipped.
        Try
            With mclsM11HODAData
                ' Byte 2 identifies the sending device, and only the two recognized values get a
                ' real name and save name.
                Select Case aData(2)
                    Case &H11 ' Diag message from OX·SENS OA
                        .DeviceName = "OXY·SENS OA"
                        .DeviceSaveName = "OxySens"

                    Case &H12 ' Diag message from OX·SENS OP
                        .DeviceName = "OXY·SENS OP"
                        .DeviceSaveName = "OxySens"

                    ' Any other identifier still reaches the decoder below, and its result is
                    ' saved under the name "Unknown".
                    Case Else ' Error in message SB-ID
                        .DeviceName = "Unknown"
                        .DeviceSaveName = "Unknown"

                End Select

                ' Each position in asParam is read only if the array is long enough. Positions 0
                ' to 3 hold the file name, the language id, the temperature unit and the units.
                ' Shorter arrays leave those fields as they were.
                If asParam.GetUpperBound(0) >= 0 Then
                    DiagFileName = asParam(0)
                End If

                If asParam.GetUpperBound(0) >= 1 Then
                    DiagLanguageId = CByte(asParam(1))
                End If

                If asParam.GetUpperBound(0) >= 2 Then
                    DiagTemperature = CByte(asParam(2))
                End If

                If asParam.GetUpperBound(0) >= 3 Then
                    DiagUnits = CByte(asParam(3))
                End If

                ' Position 4 set to 1 shows the logger menu. A missing or different value hides
                ' it.
                If asParam.GetUpperBound(0) >= 4 Then
                    If CByte(asParam(4)) = 1 Then
                        MnuLogger.Visible = True
                    Else
                        MnuLogger.Visible = False
                    End If
                Else
                    MnuLogger.Visible = False
                End If


                ' Position 5 opens the logger window only when the logger menu was made visible
                ' just above, so the order of these two blocks matters. For example, ("...", "0",
                ' "0", "0", "0", "1") leaves mbLoggerWindowsIsOpen False.
                If asParam.GetUpperBound(0) >= 5 Then
                    If CByte(asParam(5)) = 1 And MnuLogger.Visible Then
                        mbLoggerWindowsIsOpen = True
                    Else
                        mbLoggerWindowsIsOpen = False
                    End If
                Else
                    mbLoggerWindowsIsOpen = False
                End If

                ' A non-empty file name means the data came from a file, so both detector items
                ' are disabled and unchecked. For live data they mirror mbLastKnownDTRState.
                If DiagFileName <> "" Then
                    MnuDetector1ToolStripMenuItem.Enabled = False
                    MnuDetector2ToolStripMenuItem.Enabled = False
                    MnuDetector1ToolStripMenuItem.Checked = False
                    MnuDetector2ToolStripMenuItem.Checked = False
                Else
                    MnuDetector1ToolStripMenuItem.Enabled = True
                    MnuDetector2ToolStripMenuItem.Enabled = True
                    ' The two items are always opposite: a True DTR state checks detector 1 and a
                    ' False state checks detector 2.
                    MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
                    MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState
                End If

                ' A temperature value of 1 selects Fahrenheit, and any other value selects
                ' Celsius. ShowDeviceData reads this check state to choose the unit it displays.
                If DiagTemperature = 1 Then
                    MnuCelsiusToolStripMenuItem.Checked = False ' Change To Fahrenheit
                    MnuFahrenheitToolStripMenuItem.Checked = True
                Else
                    MnuCelsiusToolStripMenuItem.Checked = True
                    MnuFahrenheitToolStripMenuItem.Checked = False
                End If

                ' A return of 0 from DataDecoder means the frame decoded. Only then are the tabs
                ' shown and the display refreshed. Otherwise the tabs are hidden and only the
                ' device name appears in the title.
                If .DataDecoder(aData) = 0 Then
                    TabControl1.Visible = True
                    lblLED_RX1.Text = msLang_Receive
                    Led_RX_On()
                    ShowDeviceData(aData)
                Else
                    TabControl1.Visible = False
                    lblLED_RX1.Text = msLang_ReceiveInvalid
                    Led_RX_Online()
                    Me.Text = .DeviceName
                End If

                ' Runs after both branches, so an invalid frame is passed to AutoSave as well.
                AutoSave()

            End With

        Catch ex As System.Exception
            ' On any exception the title falls back to the device name, which may already be the
            ' one chosen from byte 2.
            Me.Text = mclsM11HODAData.DeviceName
        End Try
    End Sub

    ''' <summary>
    ''' Copies the properties decoded by mclsM11HODAData onto the controls, and expects DataDecoder
    ''' to have succeeded first. Any exception is swallowed, so the controls after the failing step
    ''' keep their earlier state.
    ''' </summary>
    Private Sub ShowDeviceData(ByRef adata() As Byte)
        Try
            Dim sData As String

            With mclsM11HODAData

                .DeviceType = ""

                ' The time stamp is taken from the raw frame and not from a decoder property, and
                ' it is stored on the data object for the title.
                .DeviceTimeStamp = GetArrayTimeStamp(adata)

                ' The title is built as name, type (always empty here), time stamp in brackets and
                ' serial number. When the data came from a file, the file name is added in
                ' brackets after it.
                Me.Text = .DeviceName & " " & .DeviceType & "   " & "[" & .DeviceTimeStamp.ToString & "]" & "   " & CStr(.SerialNumber)

                If DiagFileName <> "" Then
                    Me.Text = Me.Text & "   " & "[" & DiagFileName & "]"
                End If

                ' Example for the software label below: number 123, variant 4 and version 7 format
                ' as "0123.04.007".
                lblSerialDevice.Text = CStr(.SerialNumber)

                'software number and version number
                lblSoftware.Text = Format$(.SoftwareNumber, "#0000") & "." & Format$(.SoftwareVariant, "#00") & "." & Format$(.SoftwareVersion, "#000")

                ' The bar graph and its disabled picture are exclusive: a zero LEDO2Measuring
                ' shows the disabled picture, and any other value shows the live graph.
                picGraph01.Visible = (.LEDO2Measuring <> 0)
                picGraph01Disabled.Visible = Not (.LEDO2Measuring <> 0)

                ' O2Value is held in hundredths, so 2090 becomes 20.9 before it is converted
                ' against the bounds 10 and 22 and drawn.
                mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.O2Value / 100, 10, 22)

                mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)

                ' The scale labels of the bar graph dim together with the graph when measuring is
                ' off.
                lblGraph01_0.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_1.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_2.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_3.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_4.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_5.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_6.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_7.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_8.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_9.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_10.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_11.Enabled = (.LEDO2Measuring <> &H0)
                lblGraph01_12.Enabled = (.LEDO2Measuring <> &H0)

                ' A NaN value shows the placeholder caption 58 instead of a number. Otherwise, for
                ' example, 2090 is shown as "20.9" followed by caption 36.
                If Not Single.IsNaN(.O2Value) Then
                    lblO2Level.Text = Format$(.O2Value / 100, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & (CStr(36)))
                Else
                    lblO2Level.Text = GetLanguageTableLabelText(LABELPREFIX & (CStr(58)))
                End If

                lblO2Level.Enabled = (.LEDO2Measuring <> &H0)

                ' Only range codes 1 and 2 give a numeric range text, and any other code shows
                ' placeholder caption 58.
                Select Case .RangeDetection
                    Case &H1 '[0.1...22] Vol-% O2
                        lblO2Range.Text = CStr(0.1) & " - " & CStr(22) & " " & GetLanguageTableLabelText(LABELPREFIX & (CStr(36)))

                    Case &H2 '[10...22] Vol-% O2
                        lblO2Range.Text = CStr(10) & " - " & CStr(22) & " " & GetLanguageTableLabelText(LABELPREFIX & (CStr(36)))

                    Case Else ' Unknown

                        lblO2Range.Text = GetLanguageTableLabelText(LABELPREFIX & (CStr(58)))

                End Select

                ' Point detectors have no airflow, so the airflow frame and all of its updates
                ' below are skipped for them.
                fraAirFlow01.Visible = Not .IsPointDetector

                'Airflow percent
                If Not .IsPointDetector Then
                    ' For a NaN airflow the gauge is drawn at 0 with yellow and gold pointers,
                    ' which tells it apart from a real reading of 0, drawn in blue.
                    If Not Single.IsNaN(.AirFlowPercent) Then
                        mclsGauge01.GaugePointerLeft = Color.CornflowerBlue
                        mclsGauge01.GaugePointerRight = Color.DarkBlue
                        mclsGauge01.Gauge(picGauge01, CInt(.AirFlowPercent))
                    Else
                        mclsGauge01.GaugePointerLeft = Color.Yellow
                        mclsGauge01.GaugePointerRight = Color.Gold
                        mclsGauge01.Gauge(picGauge01, CInt(0))
                    End If


                    ' Same NaN rule for the text, which shows placeholder caption 58 instead of a
                    ' number.
                    If Not Single.IsNaN(.AirFlowPercent) Then
                        lblAirFlow01.Text = Format$(.AirFlowPercent, "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & (CStr(36)))
                    Else
                        lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & (CStr(58)))
                    End If
                End If

                ' The unit follows the menu check state set in DataIn or by the user. The Celsius
                ' branch shows the stored value with one decimal.
                If MnuFahrenheitToolStripMenuItem.Checked = True Then
                    lblTemperature.Text = mclsCR.Celsius2Fahrenheit(.Temperature, 1) & " " & GetLanguageTableLabelText(LABELPREFIX & 18) 'F
                Else
                    lblTemperature.Text = Format$(.Temperature, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & 17) 'C
                End If

                ' The Tag caches the detector type as CInt of the Boolean (-1 or 0), so the frame
                ' caption from maCR is rewritten only when that type changes between messages.
                If fraAirFlow.Tag <> CInt(.IsPointDetector) Then
                    If .IsPointDetector Then
                        fraAirFlow.Text = maCR(14)
                    Else
                        fraAirFlow.Text = maCR(15)
                    End If
                    fraAirFlow.Tag = CInt(.IsPointDetector)
                End If

                'Status
                If .Relay = &H0 Then
                    ' A relay value of 0 turns the relay fault indicator yellow, and any other
                    ' value turns it white.
                    lblRelayFault.BackColor = Color.Yellow
                Else
                    lblRelayFault.BackColor = Color.White
                End If

                fraRelays.Visible = Not .IsPointDetector

                ' Only a value of 0 changes this lamp, and any other value leaves its color as it
                ' was.
                If .LEDPower = &H0 Then
                    'LED Supply Error
                    picLEDPower.BackColor = Color.Lime
                End If

                ' Only fault codes 0 and 3 set a color, so any other code keeps the color from the
                ' last message.
                Select Case .LEDFault
                    Case &H0 'OK
                        'LED Fault
                        picLEDFault.BackColor = Color.White

                    Case &H3
                        'error
                        'LED Fault
                        picLEDFault.BackColor = Color.Yellow

                    Case Else
                End Select

                ' The normal operation and heating up lamps are set from their own flags, so both
                ' can be lit at once.
                If .NormalOperation = &H1 Then
                    'Normal Operation
                    picLEDNormalOperation.BackColor = Color.Lime
                Else
                    picLEDNormalOperation.BackColor = Color.White
                End If

                ' The heating up time label is shown only while heating up, but its text is
                ' updated on every message.
                If .HeatingUp = &H1 Then
                    'Heating Up
                    picHeatingUp.BackColor = Color.Yellow
                    lblHeatingUpTime.Visible = True
                Else
                    picHeatingUp.BackColor = Color.White
                    lblHeatingUpTime.Visible = False
                End If

                ' This lamp shows the inverse of the LEDO2Measuring test that dims the O2 readings
                ' above.
                If .LEDO2Measuring = &H0 Then
                    picO2MeasureOff.BackColor = Color.Yellow
                Else
                    picO2MeasureOff.BackColor = Color.White
                End If

                lblHeatingUpTime.Text = CStr(.StartUp) & " " & GetLanguageTableLabelText(LABELPREFIX & (CStr(22))) 'Sec

                'Program fault
                If .ErrProgramFault = True Then
                    ' Each error icon has three states: an active error shows the active legend on
                    ' yellow, a stored error shows the saved legend on white, and no error shows
                    ' the active legend on white. The active flag is checked first, so it wins
                    ' when both are set.
                    Me.picErrProgramFault.Image = Me.picErrActLegend.Image
                    Me.picErrProgramFault.BackColor = Color.Yellow
                Else
                    If .ErrProgramFaultSaved = True Then
                        Me.picErrProgramFault.Image = Me.picErrSavLegend.Image
                        Me.picErrProgramFault.BackColor = Color.White
                    Else
                        Me.picErrProgramFault.Image = Me.picErrActLegend.Image
                        Me.picErrProgramFault.BackColor = Color.White
                    End If
                End If

                'O2 Measurement
                If .ErrO2Measurement = True Then
                    Me.picErrO2Measurement.Image = Me.picErrActLegend.Image
                    Me.picErrO2Measurement.BackColor = Color.Yellow
                Else
                    If .ErrO2MeasurementSaved = True Then
                        Me.picErrO2Measurement.Image = Me.picErrSavLegend.Image
                        Me.picErrO2Measurement.BackColor = Color.White
                    Else
                        Me.picErrO2Measurement.Image = Me.picErrActLegend.Image
                        Me.picErrO2Measurement.BackColor = Color.White
                    End If
                End If

                'O2 measurement damaged
                If .ErrO2measurementDamaged = True Then
                    Me.picErrO2measurementDamaged.Image = Me.picErrActLegend.Image
                    Me.picErrO2measurementDamaged.BackColor = Color.Yellow
                Else
                    If .ErrO2measurementDamagedSaved = True Then
                        Me.picErrO2measurementDamaged.Image = Me.picErrSavLegend.Image
                        Me.picErrO2measurementDamaged.BackColor = Color.White
                    Else
                        Me.picErrO2measurementDamaged.Image = Me.picErrActLegend.Image
                        Me.picErrO2measurementDamaged.BackColor = Color.White
                    End If
                End If

                ' The five airflow error rows are shown only for non-point detectors. Each row's
                ' visibility is reset on every message, because the detector type can change
                ' between messages.
                If Not .IsPointDetector Then

                    'Airflow too large
                    Me.picErrAirflowTooLarge.Visible = True
                    Me.lblErrAirflowTooLarge.Visible = True
                    Me.picErrAirflowTooSmall.Visible = True
                    Me.lblErrAirflowTooSmall.Visible = True
                    Me.picErrAirflowLimit.Visible = True
                    Me.lblErrAirflowLimit.Visible = True
                    Me.picErrAirflowMeasurementDamaged.Visible = True
                    Me.lblErrAirflowMeasurementDamaged.Visible = True
                    Me.picErrAirPressure.Visible = True
                    Me.lblErrAirPressure.Visible = True

                    If .ErrAirflowTooLarge = True Then
                        Me.picErrAirflowTooLarge.Image = Me.picErrActLegend.Image
                        Me.picErrAirflowTooLarge.BackColor = Color.Yellow
                    Else
                        If .ErrAirflowTooLargeSaved = True Then
                            Me.picErrAirflowTooLarge.Image = Me.picErrSavLegend.Image
                            Me.picErrAirflowTooLarge.BackColor = Color.White
                        Else
                            Me.picErrAirflowTooLarge.Image = Me.picErrActLegend.Image
                            Me.picErrAirflowTooLarge.BackColor = Color.White
                        End If
                    End If

                    'Airflow too small
                    If .ErrAirflowTooSmall = True Then
                        Me.picErrAirflowTooSmall.Image = Me.picErrActLegend.Image
                        Me.picErrAirflowTooSmall.BackColor = Color.Yellow
                    Else
                        If .ErrAirflowTooSmallSaved = True Then
                            Me.picErrAirflowTooSmall.Image = Me.picErrSavLegend.Image
                            Me.picErrAirflowTooSmall.BackColor = Color.White
                        Else
                            Me.picErrAirflowTooSmall.Image = Me.picErrActLegend.Image
                            Me.picErrAirflowTooSmall.BackColor = Color.White
                        End If
                    End If

                    'Airflow limit
                    If .ErrAirflowLimit = True Then
                        Me.picErrAirflowLimit.Image = Me.picErrActLegend.Image
                        Me.picErrAirflowLimit.BackColor = Color.Yellow
                    Else
                        If .ErrAirflowLimitSaved = True Then
                            Me.picErrAirflowLimit.Image = Me.picErrSavLegend.Image
                            Me.picErrAirflowLimit.BackColor = Color.White
                        Else
                            Me.picErrAirflowLimit.Image = Me.picErrActLegend.Image
                            Me.picErrAirflowLimit.BackColor = Color.White
                        End If
                    End If

                    'Airflow measurement damaged
                    If .ErrAirflowMeasurementDamaged = True Then
                        Me.picErrAirflowMeasurementDamaged.Image = Me.picErrActLegend.Image
                        Me.picErrAirflowMeasurementDamaged.BackColor = Color.Yellow
                    Else
                        If .ErrAirflowMeasurementDamagedSaved = True Then
                            Me.picErrAirflowMeasurementDamaged.Image = Me.picErrSavLegend.Image
                            Me.picErrAirflowMeasurementDamaged.BackColor = Color.White
                        Else
                            Me.picErrAirflowMeasurementDamaged.Image = Me.picErrActLegend.Image
                            Me.picErrAirflowMeasurementDamaged.BackColor = Color.White
                        End If
                    End If

                    'Air pressure
                    If .ErrAirPressure = True Then
                        Me.picErrAirPressure.Image = Me.picErrActLegend.Image
                        Me.picErrAirPressure.BackColor = Color.Yellow
                    Else
                        If .ErrAirPressureSaved = True Then
                            Me.picErrAirPressure.Image = Me.picErrSavLegend.Image
                            Me.picErrAirPressure.BackColor = Color.White
                        Else
                            Me.picErrAirPressure.Image = Me.picErrActLegend.Image
                            Me.picErrAirPressure.BackColor = Color.White
                        End If
                    End If

                Else

                    'Airflow too large
                    Me.picErrAirflowTooLarge.Visible = False
                    Me.lblErrAirflowTooLarge.Visible = False
                    Me.picErrAirflowTooSmall.Visible = False
                    Me.lblErrAirflowTooSmall.Visible = False
                    Me.picErrAirflowLimit.Visible = False
                    Me.lblErrAirflowLimit.Visible = False
                    Me.picErrAirflowMeasurementDamaged.Visible = False
                    Me.lblErrAirflowMeasurementDamaged.Visible = False
                    Me.picErrAirPressure.Visible = False
                    Me.lblErrAirPressure.Visible = False


                End If

                ' The switch pictures map in reverse order, so picDIL_0 shows DIL(3) and picDIL_3
                ' shows DIL(0).
                ShowDILSwitch(picDIL_0, .DIL(3))
                ShowDILSwitch(picDIL_1, .DIL(2))
                ShowDILSwitch(picDIL_2, .DIL(1))
                ShowDILSwitch(picDIL_3, .DIL(0))

                ' The fault delay is in seconds and is split into minutes and seconds. For
                ' example, 125 gives "2 <minutes> 5 <seconds>", 60 gives "1 <minutes>" and 0 gives
                ' "0 <seconds>".
                Dim nMinutes As Integer
                Dim nSeconds As Integer
                nMinutes = .FaultDelay \ 60
                nSeconds = .FaultDelay Mod 60
                sData = ""

                If .FaultDelay = 0 Then
                    sData = CStr(0) & " " & msLang_Seconds
                Else
                    ' Zero parts are left out, and a single space joins the two parts only when
                    ' both are present.
                    If nMinutes > 0 Then
                        sData = sData & CStr(nMinutes) & " " & msLang_Minutes
                    End If

                    If nSeconds > 0 Then
                        If nMinutes > 0 Then
                            sData = sData & " " & CStr(nSeconds) & " " & msLang_Seconds
                        Else
                            sData = sData & CStr(nSeconds) & " " & msLang_Seconds
                        End If
                    End If
                End If

                lblFaultDelay.Text = sData
                lblFaultDelayD.Visible = Not .IsPointDetector
                lblFaultDelay.Visible = Not .IsPointDetector

                ' DIL(0) and DIL(1) together choose the threshold: both off gives large, only
                ' DIL(1) on gives medium, only DIL(0) on gives small, and both on gives very
                ' large.
                If Not .DIL(0) And Not .DIL(1) Then
                    lblAirflowThreshold.Text = msLang_Large
                ElseIf Not .DIL(0) And .DIL(1) Then
                    lblAirflowThreshold.Text = msLang_Medium
                ElseIf .DIL(0) And Not .DIL(1) Then
                    lblAirflowThreshold.Text = msLang_Small
                Else
                    lblAirflowThreshold.Text = msLang_VeryLarge
                End If


                lblAirflowThresholdD.Visible = Not .IsPointDetector
                lblAirflowThreshold.Visible = Not .IsPointDetector

                ' The third tab page exists only for non-point detectors, and it is removed or
                ' re-inserted at index 2 depending on the current page count, so repeated messages
                ' do not add it twice.
                If .IsPointDetector Then
                    If TabControl1.TabPages.Count = 3 Then
                        TabControl1.TabPages.Remove(TabPage3)
                    End If
                Else
                    If TabControl1.TabPages.Count = 2 Then
                        TabControl1.TabPages.Insert(2, TabPage3)
                    End If
                End If


                ' Logging needs both the window flag and the visible menu, the same pair of
                ' conditions that DataIn set.
                If mbLoggerWindowsIsOpen And MnuLogger.Visible Then
                    DataLog()
                End If

            End With

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the on or off picture for one switch by copying the image from the picDIL_On or
    ''' picDIL_Off legend picture.
    ''' </summary>
    Private Sub ShowDILSwitch(ByRef picDILSwitch As PictureBox, ByVal bState As Boolean)
        If bState = True Then
            picDILSwitch.Image = picDIL_On.Image
        Else
            picDILSwitch.Image = picDIL_Off.Image
        End If
    End Sub
'#End Region


'#Region "Menu Handling Main, File, Setup, Help, Tempearature"
'************************************************************************************************
'** Menu Handling
'** Main, File, Setup, Help, Tempearature
'************************************************************************************************

    '*** MENU 

    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click
        ' Loading is left entirely to whoever handles evLoadFile.
        RaiseEvent evLoadFile()
    End Sub

    ''' <summary>
    ''' Saving is offered only once decoded device data exists, and it passes the save name chosen
    ''' in DataIn from byte 2 along with the data.
    ''' </summary>
    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSaveToolStripMenuItem.Click
        If IsNothing(mclsM11HODAData.DeviceData) = False Then
            RaiseEvent evSaveDiag3File(mclsM11HODAData.DeviceData, mclsM11HODAData.DeviceSaveName, True)
        End If
    End Sub


    ''' <summary>
    ''' Closing is left to the handler of evClose, and the form does not close itself here.
    ''' </summary>
    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click
        RaiseEvent evClose()
    End Sub


    '#End Region



End Class
