' Takes raw frames from an oxygen sensor, works out the device variant, and refreshes this form's
' indicators, bar graph, labels and title, then optionally passes the data on to a proof-test form
' and saves it. DataIn is the entry point: it has the shared gclsGsOsaData object decode the
' bytes, classifies the device from the switching threshold and measurement borders, builds the
' window title, and then calls CustomerFrame to paint the controls. CustomerFrame and DataLog hold
' no data of their own; they read whatever DataDecoder last stored in gclsGsOsaData. They follow
' its scaling rules: O2 and temperature values are in hundredths, and the threshold and borders
' are in tenths. The help section gives each control a keyword in HelpProvider1, can append one
' log line per control to a text file, and sends control clicks to frmMain.ShowHelp.
Partial Public Class frmGsOsa
    Inherits System.Windows.Forms.Form


#Region "IDEVDEVICE - Interface Implemantation"

    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String)

        ' Set before decoding so the rejection path below can still show the device name as the
        ' title.
        gclsGsOsaData.DeviceName = "OXY·SENS"

        ' A nonzero result means the frame was rejected. Only the title is reset, and nothing else
        ' on the form is touched, so the indicators keep the values from the last accepted frame.
        If gclsGsOsaData.DataDecoder(aData) <> 0 Then
            'Header Data not OK
            Text = gclsGsOsaData.DeviceName
            Exit Sub
        End If

        'Data OK

        Dim timeStamp As DateTime = GetArrayTimeStamp(aData)
        ' The time comes from the frame itself rather than the PC clock. It is stored on the
        ' shared object and reused in the title below.
        gclsGsOsaData.DeviceTimeStamp = timeStamp

        ' The variant depends on the threshold together with the low/high border pair. For
        ' example, threshold 120 with borders 20/220 gives ODP-C2-4, and threshold 90 gives
        ' ODP-C2-5 with either listed pair. Any other threshold or border combination falls back
        ' to ODP-C2-x. DeviceSaveName is the same in every branch, so only DeviceType varies.
        Select Case gclsGsOsaData.SwitchingThreshold

            Case 90
                If gclsGsOsaData.MeasureBorderLow = 100 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-5"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                ElseIf gclsGsOsaData.MeasureBorderLow = 20 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-5"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                Else
                    gclsGsOsaData.DeviceType = "ODP-C2-x"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                End If

            Case 120
                If gclsGsOsaData.MeasureBorderLow = 100 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-2"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                ElseIf gclsGsOsaData.MeasureBorderLow = 20 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-4"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                Else
                    gclsGsOsaData.DeviceType = "ODP-C2-x"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                End If

            Case 130
                If gclsGsOsaData.MeasureBorderLow = 100 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-1"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                ElseIf gclsGsOsaData.MeasureBorderLow = 20 And gclsGsOsaData.MeasureBorderHigh = 220 Then
                    gclsGsOsaData.DeviceType = "ODP-C2-3"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                Else
                    gclsGsOsaData.DeviceType = "ODP-C2-x"
                    gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"
                End If

            Case Else
                gclsGsOsaData.DeviceType = "ODP-C2-x"
                gclsGsOsaData.DeviceSaveName = "OxySensODP_C2"

        End Select

        ' The borders are in tenths of a percent: 20 and 220 are shown as "2 - 22", followed by
        ' the unit text from frmMainText.Label36.
        lblO2Range.Text = CStr(gclsGsOsaData.MeasureBorderLow / 10) & " - " & CStr(gclsGsOsaData.MeasureBorderHigh / 10) & " " & frmMainText.Label36.Text

        'Form Text
        Dim dataText As String = gclsGsOsaData.DeviceName & " " & gclsGsOsaData.DeviceType & "   " & "[" & timeStamp.ToString & "]" & "   " & CStr(gclsGsOsaData.SerialNumber)
        ' asParam(0) is an optional tag appended in brackets. If asParam is Nothing or empty, the
        ' index throws, the Catch swallows it, and the title simply has no tag.
        Try
            If asParam(0) <> "" Then dataText &= "   " & "[" & asParam(0) & "]"
        Catch ex As Exception
        End Try
        ' For example: "OXY·SENS ODP-C2-4   [timestamp]   serial", plus "   [tag]" when a tag was
        ' given.
        Text = dataText

        ' The controls are repainted only after the title, and the receive indicator is lit only
        ' after a successful decode and repaint.
        CustomerFrame()
        Led_RX_On()

        ' The proof-test form is notified only while its flag is set, and its DataIn is called
        ' without arguments.
        If gblnProoftestIsOpen Then
            frmGsOsaProof.DataIn()
        End If

        ' AutoSave runs only when the tag is an empty string. A non-empty tag skips saving, and a
        ' missing asParam also skips it, because the exception jumps to the Catch before AutoSave
        ' is reached.
        Try
            If (asParam(0) = "") Then    'When from interface then no save 
                AutoSave()
            End If

        Catch ex As Exception
        End Try


    End Sub

#End Region


#Region "Customer Frame"

    ''' <summary>
    ''' Repaints every indicator from gclsGsOsaData. Each flag counts as on only when it equals
    ''' exactly 1; any other value is drawn as off.
    ''' </summary>
    Private Sub CustomerFrame()

        With gclsGsOsaData

            ' Bargraph O2 [%]
            mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(
                .O2Value / 100, 2, 22)
            ' The percentage computed just above (O2Value in hundredths, mapped onto a 2 to 22
            ' span) is stored on the graph object and then drawn into picGraph01.
            mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
            ' For example, O2Value 2090 is shown as "20.9" followed by the unit text.
            lblO2Level.Text = Format(.O2Value / 100, "#0.0") & " " & frmMainText.Label36.Text

            ' TempC / TempF
            Dim dblTemp As Double
            ' Temperature is stored in hundredths of °C. For example, 2500 is shown as 25.0 with
            ' Label17's unit, or converted to 25 × 9 / 5 + 32 = 77.0 with Label18's unit when the
            ' Fahrenheit menu item is checked.
            If MnuFahrenheitToolStripMenuItem.Checked Then
                dblTemp = .Temperature / 100 * 9 / 5 + 32
                lblTemperature.Text = Format(dblTemp, "#0.0") & " " & frmMainText.Label18.Text
            Else
                dblTemp = .Temperature / 100
                lblTemperature.Text = Format(dblTemp, "#0.0") & " " & frmMainText.Label17.Text
            End If

            ' LED - Alarm Level
            If .StateLedAlarm = 1 Then
                ' Both picLEDAlarmLevel and picLEDAlarm below follow StateLedAlarm, so they always
                ' show the same colour.
                picLEDAlarmLevel.BackColor = System.Drawing.Color.Red
            Else
                picLEDAlarmLevel.BackColor = System.Drawing.Color.White
            End If

            ' LED - Power
            If .StateLedPower = 1 Then
                picLEDPower.BackColor = System.Drawing.Color.Lime
            Else
                picLEDPower.BackColor = System.Drawing.Color.White
            End If

            ' LED - Fault
            If .StateLedFault = 1 Then
                picLEDFault.BackColor = System.Drawing.Color.Yellow
            Else
                picLEDFault.BackColor = System.Drawing.Color.White
            End If

            ' LED - Alarm
            If .StateLedAlarm = 1 Then
                picLEDAlarm.BackColor = System.Drawing.Color.Red
            Else
                picLEDAlarm.BackColor = System.Drawing.Color.White
            End If

            ' RELAY Alarm 1
            If (.StateRelayAlarm1 = 1) Then
                ' Relay colours are the reverse of the LEDs: a flag of 1 draws white with black
                ' text, and any other value draws red with white text. Alarm 2 and Signal follow
                ' the same rule.
                lblRelayAlarm1.BackColor = System.Drawing.Color.White
                lblRelayAlarm1.ForeColor = System.Drawing.Color.Black
            Else
                lblRelayAlarm1.BackColor = System.Drawing.Color.Red
                lblRelayAlarm1.ForeColor = System.Drawing.Color.White
            End If

            ' RELAY Alarm 2 
            If (.StateRelayAlarm2 = 1) Then
                lblRelayAlarm2.BackColor = System.Drawing.Color.White
                lblRelayAlarm2.ForeColor = System.Drawing.Color.Black
            Else
                lblRelayAlarm2.BackColor = System.Drawing.Color.Red
                lblRelayAlarm2.ForeColor = System.Drawing.Color.White
            End If

            ' RELAY - Signal
            If (.StateRelaySignal = 1) Then
                lblRelaySignal.BackColor = System.Drawing.Color.White
                lblRelaySignal.ForeColor = System.Drawing.Color.Black
            Else
                lblRelaySignal.BackColor = System.Drawing.Color.Red
                lblRelaySignal.ForeColor = System.Drawing.Color.White
            End If

            ' RELAY - Fault
            If .StateRelayFault = 1 Then
                ' The fault relay swaps to yellow instead of red and changes only the background;
                ' its ForeColor is left as it is.
                lblRelayFault.BackColor = System.Drawing.Color.White
            Else
                lblRelayFault.BackColor = System.Drawing.Color.Yellow
            End If

            ' LED Status - Normal Operation
            If .StateNormalOperation = 1 Then
                ' The status LEDs light lime for 1 and go white otherwise, independently of each
                ' other.
                picLEDNormalOperation.BackColor = System.Drawing.Color.Lime
            Else
                picLEDNormalOperation.BackColor = System.Drawing.Color.White
            End If

            ' LED Status - Initialization
            If .StateInitialization = 1 Then
                picLEDInitialization.BackColor = System.Drawing.Color.Lime
            Else
                picLEDInitialization.BackColor = System.Drawing.Color.White
            End If

            ' LED Status - Calibration
            If .StateCalibration = 1 Then
                picLEDCalibration.BackColor = System.Drawing.Color.Lime
            Else
                picLEDCalibration.BackColor = System.Drawing.Color.White
            End If

            ' Initialization Time [CDL]
            If .StartupTime > 0 Then
                ' Only the first character of Label22's text is appended as the unit. When
                ' StartupTime is zero or negative the label is hidden, but its text is still reset
                ' to 0 so stale values do not reappear. The runtime label below uses Label23's
                ' first character in the same way.
                lblInitializationTime.Visible = True
                lblInitializationTime.Text = CStr(.StartupTime) & " " & frmMainText.Label22.Text.Chars(0)
            Else
                lblInitializationTime.Visible = False
                lblInitializationTime.Text = CStr(0) & " " & frmMainText.Label22.Text.Chars(0)
            End If

            ' Runtime [CDL]
            lblRuntimeSaved.Text = CStr(.RuntimeSaved) & " " & frmMainText.Label23.Text.Chars(0)

            ' Manufacturing
            Dim lManufacturingDate As DateTime = GetLocalTimeStamp(.ManufacturingYear, .ManufacturingMonth, .ManufacturingDay, 12, 0, 0)
            ' The date is built from the stored year, month and day with the hour fixed at 12,
            ' then shown in the current culture's short-date format.
            lblManufacturing.Text = lManufacturingDate.ToShortDateString

            ' Errors - ComAct - O2 Value out of range
            If .ErrComActO2ValueOutOfRange = 1 Then
                ' Each error indicator has three states. An active flag shows the "act" legend
                ' image on yellow. A saved flag without an active one shows the "sav" image on
                ' white. Neither flag shows the "act" image on white. Active wins when both are
                ' set, and the same pattern repeats for the five errors that follow.
                picErrComActO2ValueOutOfRange.Image = picErrActLegend.Image
                picErrComActO2ValueOutOfRange.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavO2ValueOutOfRange = 1 Then
                    picErrComActO2ValueOutOfRange.Image = picErrSavLegend.Image
                    picErrComActO2ValueOutOfRange.BackColor = System.Drawing.Color.White
                Else
                    picErrComActO2ValueOutOfRange.Image = picErrActLegend.Image
                    picErrComActO2ValueOutOfRange.BackColor = System.Drawing.Color.White
                End If
            End If

            ' Errors - ComAct - O2 measurement defect
            If .ErrComActO2MeasurementDefect = 1 Then
                picErrComActO2MeasurementDefect.Image = picErrActLegend.Image
                picErrComActO2MeasurementDefect.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavO2MeasurementDefect = 1 Then
                    picErrComActO2MeasurementDefect.Image = picErrSavLegend.Image
                    picErrComActO2MeasurementDefect.BackColor = System.Drawing.Color.White
                Else
                    picErrComActO2MeasurementDefect.Image = picErrActLegend.Image
                    picErrComActO2MeasurementDefect.BackColor = System.Drawing.Color.White
                End If
            End If

            ' Errors - ComAct - Program fault
            If .ErrComActProgramFault = 1 Then
                picErrComActProgramFault.Image = picErrActLegend.Image
                picErrComActProgramFault.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavProgramFault = 1 Then
                    picErrComActProgramFault.Image = picErrSavLegend.Image
                    picErrComActProgramFault.BackColor = System.Drawing.Color.White
                Else
                    picErrComActProgramFault.Image = picErrActLegend.Image
                    picErrComActProgramFault.BackColor = System.Drawing.Color.White
                End If
            End If

            ' Errors - ComAct - Wrong switch border
            If .ErrComActWrongSwitchBorder = 1 Then
                picErrComActWrongSwitchBorder.Image = picErrActLegend.Image
                picErrComActWrongSwitchBorder.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavWrongSwitchBorder = 1 Then
                    picErrComActWrongSwitchBorder.Image = picErrSavLegend.Image
                    picErrComActWrongSwitchBorder.BackColor = System.Drawing.Color.White
                Else
                    picErrComActWrongSwitchBorder.Image = picErrActLegend.Image
                    picErrComActWrongSwitchBorder.BackColor = System.Drawing.Color.White
                End If
            End If

            ' Errors - ComAct - Voltage out of range
            If .ErrComActVoltageOutOfRange = 1 Then
                picErrComActVoltageOutOfRange.Image = picErrActLegend.Image
                picErrComActVoltageOutOfRange.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavVoltageOutOfRange = 1 Then
                    picErrComActVoltageOutOfRange.Image = picErrSavLegend.Image
                    picErrComActVoltageOutOfRange.BackColor = System.Drawing.Color.White
                Else
                    picErrComActVoltageOutOfRange.Image = picErrActLegend.Image
                    picErrComActVoltageOutOfRange.BackColor = System.Drawing.Color.White
                End If
            End If

            ' Errors - ComAct - Temperature out of range
            If .ErrComActTemperatureOutOfRange = 1 Then
                picErrComActTemperatureOutOfRange.Image = picErrActLegend.Image
                picErrComActTemperatureOutOfRange.BackColor = System.Drawing.Color.Yellow
            Else
                If .ErrComSavTemperatureOutOfRange = 1 Then
                    picErrComActTemperatureOutOfRange.Image = picErrSavLegend.Image
                    picErrComActTemperatureOutOfRange.BackColor = System.Drawing.Color.White
                Else
                    picErrComActTemperatureOutOfRange.Image = picErrActLegend.Image
                    picErrComActTemperatureOutOfRange.BackColor = System.Drawing.Color.White
                End If
            End If

            ' The legend backgrounds are set again on every refresh, yellow for act and green for
            ' sav. The software number below is padded to 0000.00.000, so number 12, variant 3,
            ' version 7 give "0012.03.007".
            picErrActLegend.BackColor = System.Drawing.Color.Yellow
            picErrSavLegend.BackColor = System.Drawing.Color.Green

            ' Software number
            lblSoftwareNumber.Text = Format(.SoftwareNumber, "0000") & "." &
                                     Format(.SoftwareVariant, "00") & "." &
                                     Format(.SoftwareVersion, "000")

            ' The sensor's serial number and the unit's serial number are shown in separate
            ' labels.
            lblSerialNumberSensor.Text = CStr(.SerialNumberSensor)

            lblSerialNumber.Text = CStr(.SerialNumber)

            ' The threshold is passed in percent (120 becomes 12.0) on the same 2 to 22 span as
            ' the bar graph. The alarm-level frame is hidden whenever SetAlarmLevelPosition
            ' returns False.
            If (Not SetAlarmLevelPosition(.SwitchingThreshold / 10, 2, 22)) Then
                fraAlarmLevel.Visible = False
            Else
                fraAlarmLevel.Visible = True
            End If

        End With

    End Sub

#End Region

#Region "Data Log"

    ''' <summary>
    ''' Builds two parallel arrays, asText for captions with the unit in brackets and asValue for
    ''' the formatted values, reusing label texts from this form and from frmMainText/frmGsOsaText.
    ''' iPos advances by one per entry, and the fourteenth entry lands on index 13, the declared
    ''' upper bound. Adding an entry therefore requires enlarging both declarations.
    ''' </summary>
    Private Sub DataLog()

        Dim asText(13) As String
        Dim iPos As Integer
        Dim asValue(13) As String

        With gclsGsOsaData

            iPos = 0
            asText(iPos) = fraO2Level.Text & " [" & frmMainText.Label36.Text & "]"
            ' The log uses two decimals where the screen uses one, so 2090 becomes "20.90".
            asValue(iPos) = Format(.O2Value / 100, "#0.00")

            iPos = iPos + 1
            asText(iPos) = frmGsOsaText.Label1.Text & " [" & frmMainText.Label36.Text & "]"
            ' The threshold is in tenths: 120 is logged as "12.0".
            asValue(iPos) = Format(.SwitchingThreshold / 10, "#0.0")

            iPos = iPos + 1
            asText(iPos) = fraTemperature.Text & " [" & frmMainText.Label17.Text & "]"
            ' Temperatures are always logged in Celsius, whatever the Fahrenheit menu setting.
            asValue(iPos) = Format(.Temperature / 100, "#0.00")

            ' SIL-Sensor temperature
            iPos = iPos + 1
            asText(iPos) = fraTemperature.Text & " SIL-Sensor" & " [" & frmMainText.Label17.Text & "]"
            asValue(iPos) = Format(.TemperatureSensor / 100, "#0.00")

            ' Relays
            iPos = iPos + 1
            asText(iPos) = lblRelayFault.Text & " [" & "0/1" & "]"
            ' Relay values are logged inverted: a flag of 1 is written as 0 and anything else as
            ' 1. This matches the display, where 1 is drawn in white.
            If .StateRelayFault = 1 Then
                asValue(iPos) = CStr(0)
            Else
                asValue(iPos) = CStr(1)
            End If

            iPos = iPos + 1
            asText(iPos) = lblRelayAlarm1.Text & " [" & "0/1" & "]"
            If (.StateRelayAlarm1 = 1) Then
                asValue(iPos) = CStr(0)
            Else
                asValue(iPos) = CStr(1)
            End If

            iPos = iPos + 1
            asText(iPos) = lblRelayAlarm2.Text & " [" & "0/1" & "]"
            If (.StateRelayAlarm2 = 1) Then
                asValue(iPos) = CStr(0)
            Else
                asValue(iPos) = CStr(1)
            End If

            iPos = iPos + 1
            asText(iPos) = lblRelaySignal.Text & " [" & "0/1" & "]"
            If (.StateRelaySignal = 1) Then
                asValue(iPos) = CStr(0)
            Else
                asValue(iPos) = CStr(1)
            End If

            ' Errors
            iPos = iPos + 1
            asText(iPos) = lblErrComActO2ValueOutOfRange.Text & " [" & "0/1" & "]"
            ' Only the active error flags are logged, as their raw values; the saved flags shown
            ' on screen are not recorded.
            asValue(iPos) = CStr(.ErrComActO2ValueOutOfRange)

            iPos = iPos + 1
            asText(iPos) = lblErrComActO2MeasurementDefect.Text & " [" & "0/1" & "]"
            asValue(iPos) = CStr(.ErrComActO2MeasurementDefect)

            iPos = iPos + 1
            asText(iPos) = lblErrComActProgramFault.Text & " [" & "0/1" & "]"
            asValue(iPos) = CStr(.ErrComActProgramFault)

            iPos = iPos + 1
            asText(iPos) = lblErrComActWrongSwitchBorder.Text & " [" & "0/1" & "]"
            asValue(iPos) = CStr(.ErrComActWrongSwitchBorder)

            iPos = iPos + 1
            asText(iPos) = lblErrComActVoltageOutOfRange.Text & " [" & "0/1" & "]"
            asValue(iPos) = CStr(.ErrComActVoltageOutOfRange)

            iPos = iPos + 1
            asText(iPos) = lblErrComActTemperatureOutOfRange.Text & " [" & "0/1" & "]"
            asValue(iPos) = CStr(.ErrComActTemperatureOutOfRange)


        End With

    End Sub

#End Region

#Region "HELP"

    ''' <summary>
    ''' Reruns SetHelp with logging on, so every registered control appends one line to the help log
    ''' file.
    ''' </summary>
    Friend Sub WriteHelpLog()
        SetHelp(True)
    End Sub

    ''' <summary>
    ''' The keyword is read back from HelpProvider1 for the clicked control, so SetHelp must have
    ''' registered that control first. The device number and current language ID are passed along
    ''' with it.
    ''' </summary>
    Private Sub ShowHelp(ByVal objObject As Object)
        Dim sKeyWord As String = Me.HelpProvider1.GetHelpKeyword(CType(objObject, System.Windows.Forms.Control))
        frmMain.ShowHelp(gclsGsOsaData.DeviceNumber, frmMain.giLanguageID, sKeyWord)
    End Sub

    ''' <summary>
    ''' Registers one help keyword for a control, sets a help string and help cursor for picture
    ''' boxes and labels, and optionally appends a description line to the log. Every exception is
    ''' swallowed, so one failing control does not stop SetHelp from handling the rest.
    ''' </summary>
    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String,
                                ByVal bWriteHelpLog As Boolean)

        Try
            Dim ctrPictureBox As System.Windows.Forms.PictureBox
            Dim ctrLabel As System.Windows.Forms.Label
            Dim SUBSet As String

            ' A WinForms control's ToString starts with its full type name, which the branches
            ' below match by substring; PictureBox is tested first.
            Dim sObjectType As String = objObject.ToString

            ' All lines containing: Me.HelpProvider1.SetHelpKeyword(Me.??????, "?????????") shall be collected
            ' in ANOTHER modul (from defferents forms). It will enable cyclical manipulation and changing
            ' of the index (help id) WITHOUT breaking the program execution. Even more - parameter_2 might
            ' be read directly from the help_file.txt 
            ' While multiplying the project into variants such advantage is significant :)

            SUBSet = "OxySensODP_C2"
            ' The log file name is fixed. SUBSet is reused afterwards as the start of the log
            ' line.
            Dim sFileName As String = SUBSet & "_Help_System.txt"

            ' Assign to "objObject" a string of Help_ID. Note: (Me.HelpProvider1.GetHelpString(Me.Label1) See it in an Internal procedure in each module
            Me.HelpProvider1.SetHelpKeyword(CType(objObject, System.Windows.Forms.Control), sHelpKeyword)

            ' A picture box gets its control name as the help string, while a label gets its
            ' visible text. Both show the help cursor.
            If sObjectType.Contains("PictureBox") Then
                ctrPictureBox = CType(objObject, System.Windows.Forms.PictureBox)
                Me.HelpProvider1.SetHelpString(CType(objObject, System.Windows.Forms.Control), ctrPictureBox.Name)
                ctrPictureBox.Cursor = Cursors.Help

                ' This produces lines such as "OxySensODP_C2 (current time)  880734859 =
                ' picGraph01".
                SUBSet = SUBSet & " (" & Now() & ") "
                SUBSet = SUBSet & " " & Me.HelpProvider1.GetHelpKeyword(CType(objObject, System.Windows.Forms.Control))
                SUBSet = SUBSet & " = " & Me.HelpProvider1.GetHelpString(CType(objObject, System.Windows.Forms.Control))

            ElseIf sObjectType.Contains("Label") Then
                ' Label lines add the control name and then the help string (the label text) in
                ' parentheses.
                ctrLabel = CType(objObject, System.Windows.Forms.Label)
                Me.HelpProvider1.SetHelpString(CType(objObject, System.Windows.Forms.Control), ctrLabel.Text)
                ctrLabel.Cursor = Cursors.Help

                SUBSet = SUBSet & " (" & Now() & ") "
                SUBSet = SUBSet & " " & Me.HelpProvider1.GetHelpKeyword(CType(objObject, System.Windows.Forms.Control))
                SUBSet = SUBSet & " = " & ctrLabel.Name
                SUBSet = SUBSet & " (" & Me.HelpProvider1.GetHelpString(CType(objObject, System.Windows.Forms.Control)) & ")"

            End If

            ' For a control that is neither type, the keyword is still set but no help string is
            ' set, and the logged line is only the prefix. The events directory is created on
            ' demand, and lines are appended rather than overwritten.
            If bWriteHelpLog Then
                If (Not My.Computer.FileSystem.DirectoryExists(frmMain.gsDiag4UserDirEvents)) Then
                    My.Computer.FileSystem.CreateDirectory(frmMain.gsDiag4UserDirEvents)
                End If

                sFileName = My.Computer.FileSystem.CombinePath(frmMain.gsDiag4UserDirEvents, sFileName)

                My.Computer.FileSystem.WriteAllText(sFileName, SUBSet & vbNewLine, True)

            End If

        Catch ex As Exception
        End Try

    End Sub

    ' Needed for correct display of current language [after HelpFile's update (Internet) - frmMain.gsDiag4UserDirEvents]
    Private Sub SetHelp(ByVal bWriteHelpLog As Boolean)

        ' Gives each control on the form its help keyword. Controls that describe the same item
        ' (picture, LED, caption) share one keyword, so clicking any of them opens the same topic.
        ' The order only affects the order of lines in the log.
        Dim sHelpKeyword As String
        Dim objObject As Object


        sHelpKeyword = "880734859"
        objObject = Me.picGraph01
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880734859"
        objObject = Me.lblO2Level
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880786699"
        objObject = Me.picPower
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880786699"
        objObject = Me.picLEDPower
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880786699"
        objObject = Me.lblLEDPower
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880778891"
        objObject = Me.picAlarm
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880778891"
        objObject = Me.picLEDAlarm
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880778891"
        objObject = Me.lblLEDAlarm
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880767499"
        objObject = Me.picFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880767499"
        objObject = Me.picLEDFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880767499"
        objObject = Me.lblLEDFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880818827"
        objObject = Me.picLEDNormalOperation
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880818827"
        objObject = Me.lblLEDNormalOperation
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "893836811"
        objObject = Me.picLEDInitialization
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "893836811"
        objObject = Me.lblLEDInitialization
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880804619"
        objObject = Me.lblRelayAlarm1
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880804619"
        objObject = Me.lblRelayAlarm2
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880804619"
        objObject = Me.lblRelaySignal
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "880804619"
        objObject = Me.lblRelayFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "880806539"
        objObject = Me.lblTemperature
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "881918091"
        objObject = Me.picErrComActO2ValueOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "881918091"
        objObject = Me.lblErrComActO2ValueOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "882070155"
        objObject = Me.picErrComActO2MeasurementDefect
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "882070155"
        objObject = Me.lblErrComActO2MeasurementDefect
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "882123275"
        objObject = Me.picErrComActProgramFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "882123275"
        objObject = Me.lblErrComActProgramFault
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "882125963"
        objObject = Me.picErrComActWrongSwitchBorder
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "882125963"
        objObject = Me.lblErrComActWrongSwitchBorder
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "882127883"
        objObject = Me.picErrComActVoltageOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "882127883"
        objObject = Me.lblErrComActVoltageOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        sHelpKeyword = "882130187"
        objObject = Me.picErrComActTemperatureOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)
        sHelpKeyword = "882130187"
        objObject = Me.lblErrComActTemperatureOutOfRange
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

        ' picHelpMnu gets "index", which the help menu item below relies on.
        sHelpKeyword = "index"
        objObject = Me.picHelpMnu
        SetHelpProvider(objObject, sHelpKeyword, bWriteHelpLog)

    End Sub

    ''' <summary>
    ''' Each handler covers a picture/label pair and passes the clicked control, so the help topic
    ''' follows that control's registered keyword.
    ''' </summary>
    Private Sub picErrComActO2ValueOutOfRange_Click(sender As Object, e As EventArgs) Handles picErrComActO2ValueOutOfRange.Click, lblErrComActO2ValueOutOfRange.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrComActO2MeasurementDefect_Click(sender As Object, e As EventArgs) Handles lblErrComActO2MeasurementDefect.Click, picErrComActO2MeasurementDefect.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrComActProgramFault_Click(sender As Object, e As EventArgs) Handles lblErrComActProgramFault.Click, picErrComActProgramFault.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrComActWrongSwitchBorder_Click(sender As Object, e As EventArgs) Handles lblErrComActWrongSwitchBorder.Click, picErrComActWrongSwitchBorder.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrComActVoltageOutOfRange_Click(sender As Object, e As EventArgs) Handles lblErrComActVoltageOutOfRange.Click, picErrComActVoltageOutOfRange.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrComActTemperatureOutOfRange_Click(sender As Object, e As EventArgs) Handles lblErrComActTemperatureOutOfRange.Click, picErrComActTemperatureOutOfRange.Click
        ShowHelp(sender)
    End Sub

    Private Sub picGraph01_Click(sender As Object, e As EventArgs) Handles lblO2Level.Click, picGraph01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picPower_Click(sender As Object, e As EventArgs) Handles picLEDPower.Click, picPower.Click, lblLEDPower.Click
        ShowHelp(sender)
    End Sub

    Private Sub picAlarm_Click(sender As Object, e As EventArgs) Handles picLEDAlarm.Click, picAlarm.Click, lblLEDAlarm.Click
        ShowHelp(sender)
    End Sub

    Private Sub picFault_Click(sender As Object, e As EventArgs) Handles picLEDFault.Click, picFault.Click, lblLEDFault.Click
        ShowHelp(sender)
    End Sub

    Private Sub picLEDNormalOperation_Click(sender As Object, e As EventArgs) Handles picLEDNormalOperation.Click, lblLEDNormalOperation.Click
        ShowHelp(sender)
    End Sub

    Private Sub picLEDInitialization_Click(sender As Object, e As EventArgs) Handles picLEDInitialization.Click, lblLEDInitialization.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' Both alarm relay labels share one keyword, as do the signal and fault relay labels handled
    ''' next.
    ''' </summary>
    Private Sub lblRelayAlarm1_Click(sender As Object, e As EventArgs) Handles lblRelayAlarm1.Click, lblRelayAlarm2.Click
        ShowHelp(sender)
    End Sub

    Private Sub lblRelaySignal_Click(sender As Object, e As EventArgs) Handles lblRelaySignal.Click, lblRelayFault.Click
        ShowHelp(sender)
    End Sub

    Private Sub lblTemperature_Click(sender As Object, e As EventArgs) Handles lblTemperature.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' A menu item is not a Control and has no keyword in HelpProvider1, so picHelpMnu is passed
    ''' instead to use its "index" keyword.
    ''' </summary>
    Private Sub MnuHelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ShowHelp(Me.picHelpMnu)
    End Sub


#End Region

End Class
