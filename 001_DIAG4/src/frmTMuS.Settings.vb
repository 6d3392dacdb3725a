' Backs the settings tabs of the device form: unit switching, LED blinking, the device and airflow
' settings panels, their standard-value buttons, warnings before saving, and a periodic autosave.
' Save buttons do not write to the device themselves. They validate the user fields and then put a
' command code into mbytCmdUser. The validation timers then compare the user fields with the
' values held in gclsTMuSData on every tick. Once all of them match, the timer switches back to
' the device view and stops itself. Cancel buttons do the same switch right away and stop the
' timer, so it cannot later flip the view.
Imports System.IO

Partial Public Class frmTMuS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of AutoSaveXML calls per save cycle. A file is written on the first call of each
    ''' cycle, so one call in 30 produces a file.
    ''' </summary>
    Private Const AUTOSAVEINTERVAL As Integer = 30
    ''' <summary>
    ''' Standard alarm delay written by btnSettingsStandard_Click, but only if it lies within the
    ''' device's AdjAlarmDelayMin..AdjAlarmDelayMax range.
    ''' </summary>
    Private Const STD_ALARM_DELAY As Integer = 10
    ''' <summary>
    ''' Standard air pressure written by btnSettingsAirflowStandard_Click, but only if it lies
    ''' within AdjAirPressureMin..AdjAirPressureMax.
    ''' </summary>
    Private Const STD_AIR_PRESSURE As Integer = 1013

    ''' <summary>
    ''' Fault delay limit in total seconds used by EN54Warning. Any value above it is listed in the
    ''' warning, and the acceptable value shown is 5 min 0 s.
    ''' </summary>
    Private Const EN54_FAULT_DELAY_MAX As Integer = 300
    ''' <summary>
    ''' Kept as text because it is compared with the sensitivity combo item's string. The match must
    ''' be exact, so "0.015" or "0,0150" would not trigger the warning.
    ''' </summary>
    Private Const EN54_ADJ_SENSITIVITY_MIN As String = "0,015"

    Private Sub MnuImperialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MnuImperialToolStripMenuItem.Click
        ' Switching units is blocked while a settings dialog is open, and the menu check marks
        ' then stay unchanged.
        If (CheckDialogSettingsOpen() = True) Then
            Exit Sub
        End If

        ' The two menu items act as a pair of exclusive options. Other handlers read the Checked
        ' state of one or the other to decide which units to show.
        MnuMetricToolStripMenuItem.Checked = False
        MnuImperialToolStripMenuItem.Checked = True

        'Update Unit labels
        Try
            ' Any exception in the label updates is swallowed. It also skips SettingUnitsSave, so
            ' the unit choice is then not persisted.
            With gclsTMuSData
                'Obs - Smoke Level
                lblSmokelevel.Text = ObsConverter(.ObsValue, False) & " " &
                                    UnitPercentPerFeet
                '
                'Airflow - Speed
                lblAirFlow_ms.Text = modUnits.MeterPerSecond2FeetPerSeconds(.AirflowValue) & " ft/s"

                'Sensitivity
                lblSensitivity.Text = modUnits.ObsConverter(CSng(.AdjSensitivity), False)
                ' lblGraph01_10 is built from these two labels, so both must be set before it.
                lblSensitivityU.Text = UnitPercentPerFeet
                lblGraph01_10.Text = lblSensitivity.Text & " " & lblSensitivityU.Text

                'Altitude
                lblGeoHeightU.Text = UnitMeter & " (" & Meter2Feet(.AdjAltitude) & " " & UnitFeet & ")"
            End With

            ' Persists the unit choice through the main form. The argument 2 is passed as is and
            ' goes with the imperial selection here.
            My.Forms.frmMain.SettingUnitsSave(2)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Led_RX_On lights the LED and starts this timer. The first tick turns both off again.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(sender As Object, e As EventArgs) Handles tmrLED_RX.Tick
        ' Led_RX_On lights the LED and starts this timer; the first tick turns both off again.
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub

    Private Sub tmrBlink_Tick(sender As Object, e As EventArgs) Handles tmrBlink.Tick
        ' Static keeps the phase between ticks, so each tick inverts it and every blinking LED
        ' alternates between its colour and white.
        Static mbBlinkState As Boolean

        ' This is the routine that makes objects blink.
        mbBlinkState = Not mbBlinkState

        With gclsTMuSData
            ' Select color according to state of blink bit.
            If mbBlinkState Then
                ' Only LEDs whose state equals 2 are touched here. LEDs in any other state keep
                ' whatever colour was last set for them.
                If .LedPower = 2 Then
                    picLEDPower.BackColor = Color.Lime
                End If
                If .LedIllusion = 2 Then
                    picLEDIllusion.BackColor = Color.Yellow
                End If
                If .LedFault = 2 Then
                    picLEDFault.BackColor = Color.Yellow
                End If
                If .LedAlarm = 2 Then
                    picLEDAlarmLevel.BackColor = Color.Red
                End If
                If .LedPreAlarm = 2 Then
                    picLEDAlarmPreLevel.BackColor = Color.Red
                End If
                If .LedInfoAlarm = 2 Then
                    picLEDAlarmInfoLevel.BackColor = Color.Red
                End If
                ' The airflow-init indicator blinks while AirFlowInitIsRunning is 1, unlike the
                ' LEDs, which use the value 2.
                If .AirFlowInitIsRunning = 1 Then
                    picAirflowInitActive.BackColor = Color.Lime
                End If
            Else
                If .LedPower = 2 Then
                    picLEDPower.BackColor = Color.White
                End If
                If .LedIllusion = 2 Then
                    picLEDIllusion.BackColor = Color.White
                End If
                If .LedFault = 2 Then
                    picLEDFault.BackColor = Color.White
                End If
                If .LedAlarm = 2 Then
                    picLEDAlarmLevel.BackColor = Color.White
                End If
                If .LedPreAlarm = 2 Then
                    picLEDAlarmPreLevel.BackColor = Color.White
                End If
                If .LedInfoAlarm = 2 Then
                    picLEDAlarmInfoLevel.BackColor = Color.White
                End If
                If .AirFlowInitIsRunning = 1 Then
                    picAirflowInitActive.BackColor = Color.White
                End If
            End If
        End With
    End Sub

    Private Sub btnResetAlarm_Click(sender As System.Object, e As System.EventArgs) Handles btnResetAlarm.Click
        ' The handler only stores the command code 129 in mbytCmdUser. It sends nothing itself.
        mbytCmdUser = 129
    End Sub

    Private Sub btnMessagesReset_Click(sender As System.Object, e As System.EventArgs) Handles btnMessagesReset.Click
        mbytCmdUser = 130
    End Sub

    ''' <summary>
    ''' Order of checks: reject an invalid sensitivity selection, show the minimum-sensitivity
    ''' notice for type 3, ask for confirmation of high sensitivities, then check the fault delay
    ''' range. Code 131 is set only if every step passes. Otherwise the handler ends with nothing
    ''' set.
    ''' </summary>
    Private Sub btnSettingsSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsSave.Click
        '""Laut EN54-18 muss ein Hinweis an den Nutzer erfolgen, wenn folgende Parameter im Vergleich 
        'zu den Werkseinstellungen (Default-Settings) verändert wurden.""
        Dim bValueInvalid As Boolean = False
        Dim sMessageHead As String
        Dim sMessageText As String
        Dim sMessageWarning As String

        Dim bShowMessage As Boolean = False

        ' The heading is followed by a blank line so that the per-parameter parts appended later
        ' start on their own paragraph.
        sMessageHead = maText(189) & vbCrLf & vbCrLf

        sMessageText = maText(190)
        sMessageWarning = ""

        'SENSITIVITY
        If IsNothing(cboSensitivityUser.SelectedItem) = True Then
            bValueInvalid = True
        Else
            If IsNumeric(cboSensitivityUser.SelectedItem) = True Then
                If (CSng(cboSensitivityUser.SelectedItem) <= 0) Then
                    'cboSensitivityUser readonly - values can only be set with valid values
                    bValueInvalid = True
                End If
            Else
                bValueInvalid = True
            End If
        End If

        If (bValueInvalid = True) Then
            MessageBox.Show(maText(185), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'TYPE AND SENSITIVITY
        If (gclsTMuSData.DeviceTypeNumber = 3) Then
            ' For type 3 devices, choosing the minimum sensitivity only shows a notice. It never
            ' stops the save, and the flow continues to SensitivityWarning.
            If (cboSensitivityUser.SelectedItem.ToString = EN54_ADJ_SENSITIVITY_MIN) Then
                'Sensitivity = 0,015
                If MnuMetricToolStripMenuItem.Checked = True Then
                    sMessageWarning = lblSensitivityD.Text & ":" & vbCrLf & _
                            sMessageText & "  0,015 " & _
                            lblSensitivityU.Text & vbCrLf

                    sMessageWarning = sMessageWarning & maText(137) & vbCrLf & vbCrLf
                Else
                    'Imperial/Feet
                    sMessageWarning = lblSensitivityD.Text & ":" & vbCrLf & _
                            sMessageText & "  0,005 " & _
                            lblSensitivityU.Text & vbCrLf

                    sMessageWarning = sMessageWarning & maText(137) & vbCrLf & vbCrLf
                End If

                bShowMessage = True
            End If

            If (bShowMessage = True) Then
                ' Switches to tab index 3 so the user sees the sensitivity field the message
                ' refers to. The tab collection must have at least four pages.
                TabControl1.SelectedTab = TabControl1.TabPages(3)

                sMessageHead = sMessageHead & sMessageWarning

                MsgBox(sMessageHead, MsgBoxStyle.Exclamation, gclsTMuSData.DeviceName)
            End If
        End If


        ' SensitivityWarning returns False only when the user answers No to its question. In that
        ' case no command is set.
        If (SensitivityWarning() = True) Then
            If (gclsTMuSData.DeviceHasAirflowMonitoring = True) Then
                'Additional check before saving changed parameters
                If (numFaultDelayMinutesUser.Visible = True) And _
                    (numFaultDelaySecondsUser.Visible = True) Then
                    If (CheckSettingFaultDelay() = True) Then
                        mbytCmdUser = 131
                        Exit Sub
                    End If
                Else
                    'Saving also possible with no visible fault delay fields
                    mbytCmdUser = 131
                    Exit Sub
                End If
            Else
                mbytCmdUser = 131
                Exit Sub
            End If
        End If
    End Sub

    Private Sub btnSettingsUser_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsUser.Click
        ' Switches the device settings panel to editable user mode.
        ShowSettingsUser()
    End Sub

    Private Sub btnSettingsCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsCancel.Click
        ' The validation timer is stopped as well. A later tick would otherwise compare the stale
        ' user fields and could switch views again.
        ShowSettingsDevice()
        tmrValidateDeviceSettings.Enabled = False
    End Sub

    Private Sub btnSettingsRelays1User_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsRelays1User.Click
        ' The argument True opens relay 1 in user edit mode. The cancel handler passes False to
        ' return it to the device view.
        ShowSettingsRelay(1, True)
    End Sub

    Private Sub btnSettingsRelays1Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsRelays1Cancel.Click
        ShowSettingsRelay(1, False)
    End Sub

    ''' <summary>
    ''' Fills the user fields with standard values. Nothing is sent, so the user still has to press
    ''' Save. Message 184 is shown after every run, even after the error message 185.
    ''' </summary>
    Private Sub btnSettingsStandard_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsStandard.Click
        'Correction to standard values
        Dim bValueInvalid As Boolean = False

        Try
            With gclsTMuSData
                'Sensitivity
                If (.DeviceTypeNumber = 1) Then
                    If (.AdjSensitivities(0) = 0) Then
                        ' FindString picks the first item that starts with the text. With no match
                        ' it returns -1, and setting SelectedIndex to -1 clears the selection.
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.HighestSensitivity / 1000))
                    Else
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.AdjSensitivities(0) / 1000))
                    End If
                End If

                If (.DeviceTypeNumber = 2) Then
                    If (.AdjSensitivities(1) = 0) Then
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.HighestSensitivity / 1000))
                    Else
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.AdjSensitivities(1) / 1000))
                    End If
                End If

                If (.DeviceTypeNumber = 3) Then
                    If (.AdjSensitivities(2) = 0) Then
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.HighestSensitivity / 1000))
                    Else
                        cboSensitivityUser.SelectedIndex = cboSensitivityUser.FindString(CStr(.AdjSensitivities(2) / 1000))
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

        ' Each standard value is written only if its field is visible and the value lies within
        ' the device's min/max limits. Otherwise bValueInvalid is set and that field keeps its
        ' current value.
        Try
            'Standard values - EN54-18
            With gclsTMuSData
                'ALARM DELAY
                If (numAlarmDelayUser.Visible = True) Then
                    If (STD_ALARM_DELAY < .AdjAlarmDelayMin) Or _
                       (STD_ALARM_DELAY > .AdjAlarmDelayMax) Then
                        bValueInvalid = True
                    Else
                        numAlarmDelayUser.Value = STD_ALARM_DELAY
                    End If
                End If

                'ANALYSIS LEVEL
                If (numAnalysisLevelUser.Visible = True) And (.DeviceHasPatternDetection = True) Then
                    If (STD_ANALYSIS_LEVEL < .AdjAnalysisLimitMin) Or _
                        (STD_ANALYSIS_LEVEL > .AdjAnalysisLimitMax) Then
                        bValueInvalid = True
                    Else
                        numAnalysisLevelUser.Value = STD_ANALYSIS_LEVEL
                    End If
                End If

                If (.DeviceHasAirflowMonitoring = True) Then
                    'AIRFLOW THRESHOLD
                    If (numAirflowThresholdUser.Visible = True) Then
                        ' The standard airflow threshold is the fixed value 17. EN54Warning uses
                        ' the same limit to flag higher thresholds.
                        If (17 < .AdjAirflowLimitMin) Or _
                            (17 > .AdjAirflowLimitMax) Then
                            bValueInvalid = True
                        Else
                            numAirflowThresholdUser.Value = 17
                        End If
                    End If

                    'FAULT DELAY
                    If (numFaultDelayMinutesUser.Visible = True) And _
                        (numFaultDelaySecondsUser.Visible = True) Then

                        ' A fixed 100 is tested against AdjFaultDelayMin..AdjFaultDelayMax. Only
                        ' if it passes are the minute and second fields set from their standard
                        ' constants.
                        Dim iFaultDelay100s As Integer
                        iFaultDelay100s = 100

                        If (iFaultDelay100s < .AdjFaultDelayMin) Or _
                            (iFaultDelay100s > .AdjFaultDelayMax) Then
                            bValueInvalid = True
                        Else
                            numFaultDelayMinutesUser.Value = STD_FAULT_DELAY_MINUTES
                            numFaultDelaySecondsUser.Value = STD_FAULT_DELAY_SECONDS
                        End If
                    End If
                End If

                ' Checkbox defaults depend only on the device capability flags and are set without
                ' any range check.
                If (.DeviceHasAirflowMonitoring = True) Then
                    'STANDARD-VALUE
                    'Fault Latch enabled
                    chkFaultLatchUser.Checked = True
                End If

                If (.DeviceHasLogicSens = True) Then
                    'STANDARD VALUE
                    'Logic Sens enabled
                    chkLogicSensUser.Checked = True
                End If

                If (.DeviceHasDynAirflowMonitoring = True) Then
                    'STANDARD VALUE
                    'Dynamic Airflow disabled
                    chkDynamicAirflowUser.Checked = False
                End If

                If (.DeviceHasPatternDetection = True) Then
                    'STANDARD VALUES
                    'Pattern detection enabled
                    'Pattern Relay Module disabled
                    If (chkPatternDetectionUser.Visible = True) Then
                        chkPatternDetectionUser.Checked = True
                    End If
                    If (chkPatternRelayModulUser.Visible = True) Then
                        chkPatternRelayModulUser.Checked = False
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

        ' An error here does not stop the information message below, so the user sees both boxes
        ' in turn.
        If (bValueInvalid = True) Then
            MessageBox.Show(maText(185), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        MessageBox.Show(maText(184), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Validates the fan level selection in the same way as the sensitivity combo. Command code 132
    ''' is set only for a positive numeric item.
    ''' </summary>
    Private Sub btnSettingsAirflowSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsAirflowSave.Click
        Dim bValueInvalid As Boolean = False

        If IsNothing(cboFanLevelUser.SelectedItem) = True Then
            bValueInvalid = True
        Else
            If IsNumeric(cboFanLevelUser.SelectedItem) = True Then
                If (CSng(cboFanLevelUser.SelectedItem) <= 0) Then
                    'cboFanLevelUser readonly - values can only be set with valid values
                    bValueInvalid = True
                End If
            Else
                bValueInvalid = True
            End If
        End If

        If (bValueInvalid = True) Then
            MessageBox.Show(maText(185), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            mbytCmdUser = 132
        End If
    End Sub

    Private Sub btnSettingsAirflowUser_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsAirflowUser.Click
        ShowSettingsAirflowUser()
    End Sub

    Private Sub btnSettingsAirflowCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsAirflowCancel.Click
        ' Returns to the airflow device view and stops its validation timer, as the
        ' device-settings cancel does.
        ShowSettingsAirflowDevice()

        tmrValidateAirflowSettings.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the airflow user fields with standard values, but only on devices with airflow
    ''' monitoring. Nothing is sent until the user saves.
    ''' </summary>
    Private Sub btnSettingsAirflowStandard_Click(sender As System.Object, e As System.EventArgs) Handles btnSettingsAirflowStandard.Click
        Dim bValueInvalid As Boolean = False

        'Standard values - EN54-18
        '--------------------------------------------------
        Try
            Dim iIndex As Integer

            With gclsTMuSData
                If (.DeviceHasAirflowMonitoring = True) Then
                    'Fan level
                    If (cboFanLevelUser.Items.Count > 0) Then
                        ' Items are compared with AdjFanLevelStandard through late binding, and
                        ' the first equal item is selected. If none is equal, the current
                        ' selection stays.
                        For iIndex = 0 To cboFanLevelUser.Items.Count - 1
                            If (cboFanLevelUser.Items(iIndex) = gclsTMuSData.AdjFanLevelStandard) Then
                                cboFanLevelUser.SelectedIndex = iIndex
                                Exit For
                            End If
                        Next
                    End If

                    ' Geodetic height and air pressure are written only if visible and within the
                    ' device limits, the same rule as the device standard values.
                    If (numGeoHeightUser.Visible = True) Then
                        If (STD_GEODETIC_HEIGHT < .AdjAltitudeMin) Or _
                            (STD_GEODETIC_HEIGHT > .AdjAltitudeMax) Then
                            bValueInvalid = True
                        Else
                            numGeoHeightUser.Value = STD_GEODETIC_HEIGHT
                        End If
                    End If

                    If (numAirPressureUser.Visible = True) Then
                        If (STD_AIR_PRESSURE < .AdjAirPressureMin) Or _
                            (STD_AIR_PRESSURE > .AdjAirPressureMax) Then
                            bValueInvalid = True
                        Else
                            numAirPressureUser.Value = STD_AIR_PRESSURE
                        End If
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

        ' As in btnSettingsStandard_Click, message 184 follows even after the error box.
        If (bValueInvalid = True) Then
            MessageBox.Show(maText(185), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        MessageBox.Show(maText(184), gclsTMuSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numGeoHeightUser_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numGeoHeightUser.ValueChanged
        ' Refreshes the feet figure shown in brackets beside the metre unit, but only in imperial
        ' mode and while the airflow user mode is active. CShort requires the value to fit in the
        ' Int16 range.
        If MnuImperialToolStripMenuItem.Checked = True Then
            'Feet values in brackets
            If (mbAirflowSettingsUserMode = True) Then
                lblGeoHeightU.Text = UnitMeter & " (" & Meter2Feet(CShort(numGeoHeightUser.Value)) & " " & UnitFeet & ")"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the description label toggles the matching checkbox. This works only in
    ''' device-settings user mode and only for a visible checkbox, so read-only views stay
    ''' unchanged. The four handlers below follow the same rule.
    ''' </summary>
    Private Sub lblFaultLatchD_Click(sender As System.Object, e As System.EventArgs) Handles lblFaultLatchD.Click
        If (mbDeviceSettingsUserMode = True) Then
            If (chkFaultLatchUser.Visible = True) Then
                chkFaultLatchUser.Checked = Not chkFaultLatchUser.Checked
            End If
        End If
    End Sub

    Private Sub lblPatternRelayModulD_Click(sender As System.Object, e As System.EventArgs) Handles lblPatternRelayModulD.Click
        If (mbDeviceSettingsUserMode = True) Then
            If (chkPatternRelayModulUser.Visible = True) Then
                chkPatternRelayModulUser.Checked = Not chkPatternRelayModulUser.Checked
            End If
        End If
    End Sub

    Private Sub lblLogicSensD_Click(sender As System.Object, e As System.EventArgs) Handles lblLogicSensD.Click
        If (mbDeviceSettingsUserMode = True) Then
            If (chkLogicSensUser.Visible = True) Then
                chkLogicSensUser.Checked = Not chkLogicSensUser.Checked
            End If
        End If
    End Sub

    Private Sub lblDynamicAirflowD_Click(sender As System.Object, e As System.EventArgs) Handles lblDynamicAirflowD.Click
        If (mbDeviceSettingsUserMode = True) Then
            If (chkDynamicAirflowUser.Visible = True) Then
                chkDynamicAirflowUser.Checked = Not chkDynamicAirflowUser.Checked
            End If
        End If
    End Sub

    Private Sub lblPatternDetectionD_Click(sender As System.Object, e As System.EventArgs) Handles lblPatternDetectionD.Click
        If (mbDeviceSettingsUserMode = True) Then
            If (chkPatternDetectionUser.Visible = True) Then
                chkPatternDetectionUser.Checked = Not chkPatternDetectionUser.Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs repeatedly after editing starts. Each check clears vIsValid when a user field differs
    ''' from the value stored in gclsTMuSData. When all match, the device view is shown and the
    ''' timer stops.
    ''' </summary>
    Private Sub tmrValidateDeviceSettings_Tick(sender As System.Object, e As System.EventArgs) Handles tmrValidateDeviceSettings.Tick
        Dim vIsValid As Object
        vIsValid = True

        If MnuImperialToolStripMenuItem.Checked = True Then
            ' In imperial mode the stored metric sensitivity is converted with ObsConverter before
            ' comparing, because the combo then holds imperial strings. SelectedItem must not be
            ' Nothing here.
            If cboSensitivityUser.SelectedItem.ToString <> ObsConverter(CSng(gclsTMuSData.AdjSensitivity), False) Then
                vIsValid = False
            End If
        Else
            If cboSensitivityUser.SelectedItem.ToString <> gclsTMuSData.AdjSensitivity Then
                vIsValid = False
            End If
        End If

        If numAlarmDelayUser.Visible = True Then
            If numAlarmDelayUser.Value <> CInt(gclsTMuSData.AdjAlarmDelay) Then
                vIsValid = False
            End If
        End If
        If numAnalysisLevelUser.Visible = True Then
            If numAnalysisLevelUser.Value <> CInt(gclsTMuSData.AdjAnalysisLimit) Then
                vIsValid = False
            End If
        End If
        If numAirflowThresholdUser.Visible = True Then
            If numAirflowThresholdUser.Value <> CInt(gclsTMuSData.AdjAirflowLimit) Then
                vIsValid = False
            End If
        End If

        If (numFaultDelayMinutesUser.Visible = True) And _
            (numFaultDelaySecondsUser.Visible = True) Then

            ' The user fields are combined into total seconds before comparing. For example, 2 min
            ' 30 s gives 150, which must equal AdjFaultDelay.
            If CInt(((numFaultDelayMinutesUser.Value * 60) + numFaultDelaySecondsUser.Value)) <> gclsTMuSData.AdjFaultDelay Then
                vIsValid = False
            End If
        End If


        If (gclsTMuSData.DeviceHasPatternDetection = True) Then
            '++++++++++++++++++++++++++++++++++++
            'START One chkbox for relay modul

            'chkPatternRelayModul
            If (chkPatternRelayModulUser.Checked = False) Then
                If (gclsTMuSData.RelayModuleCount <> gclsTMuSData.RelayModuleCountMin) Then
                    vIsValid = False
                End If
            Else
                If (gclsTMuSData.RelayModuleCount <> gclsTMuSData.RelayModuleCountMax) Then
                    vIsValid = False
                End If
            End If

            'END One chkbox for relay modul
            '++++++++++++++++++++++++++++++++++++
        End If

        If (gclsTMuSData.DeviceHasAirflowMonitoring = True) Then
            If chkFaultLatchUser.Checked <> gclsTMuSData.AdjFaultLatch Then
                vIsValid = False
            End If
        End If
        If (gclsTMuSData.DeviceHasLogicSens = True) Then
            If chkLogicSensUser.Checked <> gclsTMuSData.AdjLogicSens Then
                vIsValid = False
            End If
        End If

        If (gclsTMuSData.DeviceHasDynAirflowMonitoring = True) Then
            If chkDynamicAirflowUser.Checked <> gclsTMuSData.AdjDynamicAirflow Then
                vIsValid = False
            End If
        End If

        If (gclsTMuSData.DeviceHasPatternDetection = True) Then
            If chkPatternDetectionUser.Checked <> gclsTMuSData.AdjPatternDetection Then
                vIsValid = False
            End If

            ' Unlike most checks here, this one does not test the checkbox's visibility.
            If chkPatternDetectionPermUser.Checked <> gclsTMuSData.AdjPatternDetectionPerm Then
                vIsValid = False
            End If
        End If

        If vIsValid = True Then
            ShowSettingsDevice()
            tmrValidateDeviceSettings.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Airflow counterpart of the device validation timer. It compares height, air pressure and fan
    ''' level with gclsTMuSData and, once all visible fields match, returns to the device view and
    ''' stops.
    ''' </summary>
    Private Sub tmrValidateAirflowSettings_Tick(sender As System.Object, e As System.EventArgs) Handles tmrValidateAirflowSettings.Tick
        Dim vIsValid As Object
        vIsValid = True

        If numGeoHeightUser.Visible = True Then
            If numGeoHeightUser.Value <> CInt(gclsTMuSData.AdjAltitude) Then
                vIsValid = False
            End If
        End If

        If (numAirPressureUser.Visible = True) Then
            If CSng(numAirPressureUser.Value) <> gclsTMuSData.AdjAirPressure Then
                vIsValid = False
            End If
        End If

        If (cboFanLevelUser.Visible = True) Then
            ' The item is compared with AdjFanLevel through late binding.
            If cboFanLevelUser.SelectedItem <> gclsTMuSData.AdjFanLevel Then
                vIsValid = False
            End If
        End If

        If (vIsValid = True) Then
            ShowSettingsAirflowDevice()
            tmrValidateAirflowSettings.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both fault delay fields re-run the range check on every change, so the yellow highlight
    ''' follows each edit.
    ''' </summary>
    Private Sub numFaultDelayMinutesUser_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numFaultDelayMinutesUser.ValueChanged
        CheckSettingFaultDelay()
    End Sub

    Private Sub numFaultDelaySecondsUser_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numFaultDelaySecondsUser.ValueChanged
        CheckSettingFaultDelay()
    End Sub

    ''' <summary>
    ''' Total seconds = minutes × 60 + seconds, checked against AdjFaultDelayMin..AdjFaultDelayMax.
    ''' For example, 5 min 30 s = 330, which turns both fields yellow if the maximum is 300. The
    ''' result is True only within range, and that also resets the fields to the window colour.
    ''' </summary>
    Private Function CheckSettingFaultDelay() As Boolean
        If ((numFaultDelayMinutesUser.Value * 60) + numFaultDelaySecondsUser.Value) > CInt(gclsTMuSData.AdjFaultDelayMax) Then
            numFaultDelayMinutesUser.BackColor = Color.Yellow
            numFaultDelaySecondsUser.BackColor = Color.Yellow

            Return (False)
        ElseIf ((numFaultDelayMinutesUser.Value * 60) + numFaultDelaySecondsUser.Value) < CInt(gclsTMuSData.AdjFaultDelayMin) Then
            numFaultDelayMinutesUser.BackColor = Color.Yellow
            numFaultDelaySecondsUser.BackColor = Color.Yellow

            Return (False)
        Else
            numFaultDelayMinutesUser.BackColor = SystemColors.Window
            numFaultDelaySecondsUser.BackColor = SystemColors.Window

            Return (True)
        End If
    End Function

    ''' <summary>
    ''' Returns True when saving may continue: either no warning applies, or the user answered Yes.
    ''' Only device types 3 and 2 can warn, and any exception while parsing leaves bWarning False,
    ''' so the result is True.
    ''' </summary>
    Private Function SensitivityWarning() As Boolean
        Dim bWarning As Boolean
        Dim sMessageHead As String
        Dim iSensitivity As Integer

        bWarning = False
        sMessageHead = ""

        With gclsTMuSData
            Try
                ' Parses with the current culture and scales by 1000. For example, "0,015" under a
                ' comma-decimal culture gives 0.015, then 15. The Single-to-Integer assignment
                ' rounds the product.
                iSensitivity = Convert.ToSingle(cboSensitivityUser.SelectedItem.ToString) * 1000

                If (.DeviceTypeNumber = 3) Then
                    If (.HighestSensitivity = iSensitivity) Then
                        sMessageHead = maText(138)
                        bWarning = True
                    End If
                    ' The imperial values are compared only while imperial units are selected,
                    ' because the combo then lists imperial figures.
                    If (MnuImperialToolStripMenuItem.Checked = True) Then
                        If (.HighestSensitivityImperial = iSensitivity) Then
                            sMessageHead = maText(138)
                            bWarning = True
                        End If
                    End If
                    ' This check runs after the highest-sensitivity checks, so if both match, text
                    ' 139 replaces 138 as the heading.
                    If (.SecondHighestSensitivity = iSensitivity) Then
                        sMessageHead = maText(139)
                        bWarning = True
                    End If
                    If (MnuImperialToolStripMenuItem.Checked = True) Then
                        If (.SecondHighestSensitivityImperial = iSensitivity) Then
                            sMessageHead = maText(139)
                            bWarning = True
                        End If
                    End If
                End If

                If (.DeviceTypeNumber = 2) Then
                    If (.HighestSensitivity = iSensitivity) Then
                        sMessageHead = maText(140)
                        bWarning = True
                    End If
                    If (MnuImperialToolStripMenuItem.Checked = True) Then
                        If (.HighestSensitivityImperial = iSensitivity) Then
                            sMessageHead = maText(140)
                            bWarning = True
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End With

        If (bWarning = True) Then
            TabControl1.SelectedTab = TabControl1.TabPages(3)

            ' The question text 141 is appended beneath the heading. A Yes/No box decides whether
            ' the save goes on.
            If (MsgBox(sMessageHead & vbCrLf & _
            maText(141), vbInformation + vbYesNo, gclsTMuSData.DeviceName) = MsgBoxResult.Yes) Then
                Return (True)
            Else
                'The user cancels the save configuration process
                Return (False)
            End If
        Else
            Return (True)
        End If
    End Function

    ''' <summary>
    ''' Builds one combined message listing each setting that exceeds the limits, with its current
    ''' and acceptable values. Parts are ordered sensitivity, airflow, then fault delay. If nothing
    ''' is flagged, only information text 193 is shown.
    ''' </summary>
    Private Sub EN54Warning(ByVal iAirflowThreshold As Integer, _
                            ByVal iFaultDelay As Integer, _
                            ByVal sAdjSensitivity As String)
        'List of settings in user mode not according to EN54-18
        'with the respective standard values
        Dim sMessageHead As String
        Dim sMessagePartAirflow As String
        Dim sMessagePartFaultdelay As String
        Dim sMessageWarning As String
        Dim sMessageText As String
        Dim sMessageAcceptable As String
        Dim sMessagePartSensitivity As String

        Dim bShowMessage As Boolean = False

        sMessageHead = maText(189) & vbCrLf & vbCrLf
        sMessagePartAirflow = ""
        sMessagePartFaultdelay = ""

        sMessageWarning = maText(206)
        sMessageText = maText(190)
        sMessageAcceptable = maText(191)
        sMessagePartSensitivity = ""

        'AIRFLOW THRESHOLD
        If (iAirflowThreshold > 17) Then
            sMessagePartAirflow = lblAirflowThresholdD.Text & ":" & vbCrLf & _
                sMessageText & "  " & _
                CStr(iAirflowThreshold) & " " & _
                lblAirflowThresholdU.Text & vbCrLf

            sMessagePartAirflow = sMessagePartAirflow & sMessageAcceptable & "  " & _
                CStr(17) & " " & lblAirflowThresholdU.Text & _
                "  (" & CStr(20) & " " & lblAirflowThresholdU.Text & _
                " - " & CStr(3) & " " & _
                lblAirflowThresholdU.Text & " " & sMessageWarning & ")" & vbCrLf & vbCrLf

            bShowMessage = True
        End If

        'FAULT DELAY
        If (iFaultDelay > EN54_FAULT_DELAY_MAX) Then
            'Fault Delay > 300s (5 min)
            Dim iMinutes As Integer
            Dim iSeconds As Integer

            ' Integer division and Mod split the total seconds for display. For example, 330 gives
            ' 5 and 30.
            iMinutes = CInt(iFaultDelay \ 60)
            iSeconds = iFaultDelay Mod 60

            sMessagePartFaultdelay = lblFaultDelayD.Text & ":" & vbCrLf & _
                sMessageText & "  " & _
                CStr(iMinutes) & " " & _
                lblFaultDelayMinutesU.Text & " " & _
                CStr(iSeconds) & " " & _
                lblFaultDelaySecondsU.Text & vbCrLf

            ' The acceptable value shown is fixed at 5 min 0 s, matching EN54_FAULT_DELAY_MAX =
            ' 300.
            iMinutes = 5
            iSeconds = 0

            sMessagePartFaultdelay = sMessagePartFaultdelay & sMessageAcceptable & "  " & _
                CStr(iMinutes) & " " & _
                lblFaultDelayMinutesU.Text & " " & _
                CStr(iSeconds) & " " & _
                lblFaultDelaySecondsU.Text & vbCrLf & vbCrLf

            bShowMessage = True
        End If

        'SENSITIVITY
        If (gclsTMuSData.DeviceTypeNumber = 3) Then
            ' Same minimum-sensitivity notice as in btnSettingsSave_Click. Here it is compared
            ' with the string passed in rather than with the combo item.
            If (sAdjSensitivity = EN54_ADJ_SENSITIVITY_MIN) Then
                'Sensitivity = 0,015
                If MnuMetricToolStripMenuItem.Checked = True Then
                    sMessagePartSensitivity = lblSensitivityD.Text & ":" & vbCrLf & _
                          sMessageText & "  0,015 " & _
                          lblSensitivityU.Text & vbCrLf

                    sMessagePartSensitivity = sMessagePartSensitivity & maText(137) & vbCrLf & vbCrLf
                Else
                    'Imperial/Feet
                    sMessagePartSensitivity = lblSensitivityD.Text & ":" & vbCrLf & _
                            sMessageText & "  0,005 " & _
                            lblSensitivityU.Text & vbCrLf

                    sMessagePartSensitivity = sMessagePartSensitivity & maText(137) & vbCrLf & vbCrLf
                End If
                bShowMessage = True
            End If
        End If


        If (bShowMessage = True) Then
            TabControl1.SelectedTab = TabControl1.TabPages(3)

            sMessageHead = sMessageHead & sMessagePartSensitivity & _
                sMessagePartAirflow & sMessagePartFaultdelay

            MsgBox(sMessageHead, MsgBoxStyle.Exclamation, gclsTMuSData.DeviceName)
        Else
            sMessageHead = maText(193)
            MsgBox(sMessageHead, MsgBoxStyle.Information, gclsTMuSData.DeviceName)
        End If
    End Sub

    ''' <summary>
    ''' Only the first call of each cycle writes. Calls 1, 31, 61 and so on save, because the
    ''' counter resets once it reaches AUTOSAVEINTERVAL. The file name holds the serial number and
    ''' today's date as yyyyMMdd, so later saves on the same day overwrite that file.
    ''' </summary>
    Private Sub AutoSaveXML()
        'Autosave - file of the day is overwritten
        'file *.di4
        Dim sPathFile As String
        Dim sPathDir As String
        Dim sFileName As String

        ' The date parts are formatted with leading zeros so file names sort by date, for example
        ' Month 3 becomes "03".
        Dim sYear As String = CStr(Format(Now.Year, "0000"))
        Dim sMonth As String = CStr(Format(Now.Month, "00"))
        Dim sDay As String = CStr(Format(Now.Day, "00"))

        Try
            ' The counter is incremented before any file work. A failed save is swallowed and
            ' still uses up its call in the cycle.
            miAutosaveCounter = miAutosaveCounter + 1

            If (miAutosaveCounter = 1) Then
                sPathDir = My.Forms.frmMain.gsDiag4UserDirAutoSave

                ' The autosave directory is created on demand before the first write.
                If (My.Computer.FileSystem.DirectoryExists(sPathDir) = False) Then
                    My.Computer.FileSystem.CreateDirectory(sPathDir)
                End If

                sFileName = "MultiSens" & "_" & _
                            CStr(gclsTMuSData.SerialNumber) & "_" & _
                            sYear & sMonth & sDay & ".di4"
                sPathFile = Path.Combine(sPathDir, sFileName)
                SaveXMLData(sPathFile, True)
            End If
        Catch ex As Exception
        End Try

        ' The reset runs outside the Try, so the cycle keeps running even when saving throws.
        If miAutosaveCounter >= AUTOSAVEINTERVAL Then
            miAutosaveCounter = 0
        End If
    End Sub
End Class
