' Runs this form's side of the device dialog and its hand-offs to the host. tmrAutoSend either
' repeats the pending request or, while the device search is open, sends broadcasts. The user
' buttons only leave a command code in mbytCmdUser, which SendNextCommand sends in place of the
' next poll. After a write, the three validation timers keep comparing the user fields with later
' replies and return to the device view once they match. Saving, help, the report and the settings
' menus work from the stored replies and the shown controls, and pass their results to the host
' through events such as evSaveDiag3File, evShowHelp and evShowRtxReport.
Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '   Form:      frmM07HTMSDisplay
    '   Content:   polling timer, user commands, write validation, save / autosave, help, report, menus
    '********************************************************************************************************

#Region "Polling"

    ''' <summary>
    ''' Tag 1 means DataIn has already sent the next request in reply to a telegram, so this tick
    ''' skips once. Otherwise the request is repeated; before any reply the chain starts with
    ''' subcommand 1. While the device search is open only broadcasts go out.
    ''' </summary>
    Private Sub tmrAutoSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoSend.Tick
        ' Tag 0 means no telegram has triggered a request since the last tick, so the poll has to
        ' send one itself.
        If tmrAutoSend.Tag = 0 Then
            If mbDeviceSearchIsActive Then
                ' No single device is addressed while the search runs; the answers go to the
                ' search dialog.
                SendBroadcast()
            Else
                ' mbytCmdNext 0 means no reply has come in yet, so the chain restarts at
                ' subcommand 1 instead of sending a request number of 0.
                If mbytCmdNext = 0 Then mbytCmdNext = 1
                SendNextCommand()
            End If
        End If
        ' Cleared on every tick, so one telegram suppresses at most one poll; if no further
        ' telegram sets it back to 1, the next tick resends.
        tmrAutoSend.Tag = 0
    End Sub

    ''' <summary>
    ''' Subcommand 1 with serial 0: every device of this number answers with its serial.
    ''' </summary>
    Private Sub SendBroadcast()
        ' Six bytes with indices 0 to 5; only the first two are set, so bytes 2 to 5 stay zero and
        ' form the serial 0 of the broadcast.
        Dim abytData(5) As Byte
        abytData(0) = mclsM07HTMSData.DeviceNumber
        abytData(1) = 1
        RaiseEvent evMakeDataTX(abytData, True)
    End Sub

#End Region

#Region "User commands"

    ' Each button only records the command; SendNextCommand sends it in place of the next poll.
    Private Sub btnResetAlarm01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAlarm01.Click
        ' mbytCmdUser holds one code, so pressing another command button before SendNextCommand
        ' picks this up replaces it.
        mbytCmdUser = &H8A ' ClearSmokeAlarm
    End Sub

    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click
        mbytCmdUser = &H84 ' reset (clear) the stored messages
    End Sub

    Private Sub btnSettingsUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsUser.Click
        ' The user fields are filled from the last reply before they appear, so an edit always
        ' starts from the device values.
        ShowSettingsUser()
    End Sub

    Private Sub btnSettingsCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsCancel.Click
        ' The view switches back without writing; disabling the validation timer keeps a pending
        ' check from comparing the fields of the discarded edit.
        ShowSettingsDevice()
        tmrValidateDeviceSettings.Enabled = False
    End Sub

    Private Sub btnSettingsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsSave.Click
        ' The user view stays open; tmrValidateDeviceSettings returns to the device view once a
        ' reply shows the written values.
        mbytCmdUser = &H81
    End Sub

    ''' <summary>
    ''' Puts the standard values into the user fields; a standard the device range refuses leaves
    ''' its field and shows the invalid-value message.
    ''' </summary>
    Private Sub btnSettingsStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsStandard.Click
        ' One flag collects all five results, so a single message covers every refused standard.
        Dim bValueInvalid As Boolean = False
        ' Not binds tighter than Or, and Or does not short-circuit, so SetStandard runs for every
        ' field even after an earlier one failed, and a recorded failure stays True. If only the
        ' alarm delay is refused, the other four fields still get their standard and the message
        ' shows once.
        bValueInvalid = Not SetStandard(numAlarmDelayUser, STD_ALARM_DELAY) Or bValueInvalid
        bValueInvalid = Not SetStandard(numAirflowThresholdUser, STD_AIRFLOW_THRESHOLD) Or bValueInvalid
        bValueInvalid = Not SetStandard(numFaultDelayMinutesUser, STD_FAULT_DELAY_MINUTES) Or bValueInvalid
        bValueInvalid = Not SetStandard(numFaultDelaySecondsUser, STD_FAULT_DELAY_SECONDS) Or bValueInvalid
        bValueInvalid = Not SetStandard(numAlarmPreLevelUser, STD_PRE_ALARM_THRESHOLD) Or bValueInvalid
        If bValueInvalid Then MessageBox.Show(maText(185), mclsM07HTMSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Function SetStandard(ByVal objField As NumericUpDown, ByVal decValue As Decimal) As Boolean
        ' NumericUpDown.Value raises ArgumentOutOfRangeException outside Minimum to Maximum, so
        ' the range is checked first and a refused field keeps its value. Example: a standard of
        ' 30 in a field limited to 0 to 20 returns False.
        If decValue < objField.Minimum Or decValue > objField.Maximum Then Return False
        objField.Value = decValue
        Return True
    End Function

    Private Sub btnSettingsAirflowUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsAirflowUser.Click
        ' Fan voltage, altitude and air pressure are loaded from the device before the user view
        ' appears.
        ShowSettingsAirflowUser()
    End Sub

    Private Sub btnSettingsAirflowCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsAirflowCancel.Click
        ShowSettingsAirflowDevice()
        ' Stops a pending airflow check, as the device settings cancel does for its own timer.
        tmrValidateAirflowSettings.Enabled = False
    End Sub

    Private Sub btnSettingsAirflowSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsAirflowSave.Click
        ' The user view stays open until tmrValidateAirflowSettings sees the new values in a
        ' reply.
        mbytCmdUser = &H83
    End Sub

    Private Sub btnSettingsAirflowStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsAirflowStandard.Click
        Dim bValueInvalid As Boolean = False
        ' The fan voltage field shows the device value divided by 1000, as ShowSettingsAirflowUser
        ' and the validation tick also convert, so the standard is scaled the same way: a standard
        ' of 12000 becomes 12 in the field.
        bValueInvalid = Not SetStandard(numFanVoltageUser, STD_FAN_VOLTAGE / 1000) Or bValueInvalid
        bValueInvalid = Not SetStandard(numGeoHeightUser, STD_ALTITUDE) Or bValueInvalid
        bValueInvalid = Not SetStandard(numAirPressureUser, STD_AIR_PRESSURE) Or bValueInvalid
        If bValueInvalid Then MessageBox.Show(maText(185), mclsM07HTMSData.DeviceName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Learn: learning mode on (0x85) and the learn panel with the device values; Apply sends the
    ''' windows (0x86).
    ''' </summary>
    Private Sub btnRoomIdentLearn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoomIdentLearn.Click
        Try
            With mclsM07HTMSData
                ' With fewer holes than mintNUM_OF_HOLES_MIN the amount field keeps its previous
                ' value.
                If mintNumberOfHoles >= mintNUM_OF_HOLES_MIN Then numAirSamplingAmountOf.Value = mintNumberOfHoles
                ' The learned times come from the labels of the device view; CDec parses with the
                ' current culture, and text that is no number throws, leaving this and all later
                ' fields unchanged.
                numTransportTimeA.Value = CDec(lblTransportTimeA.Text)
                numTransportTimeB.Value = CDec(lblTransportTimeB.Text)
                numTransportTimeC.Value = CDec(lblTransportTimeC.Text)
                numTransportTimeD.Value = CDec(lblTransportTimeD.Text)
                numTransportTimeE.Value = CDec(lblTransportTimeE.Text)
                ' The blow-out time is taken as is and both fan voltages are divided by 1000;
                ' tmrValidateLocalizationSettings multiplies them back to compare with reply 7.
                numBlowOutTime.Value = CDec(.GetBlowTime)
                numBlowOutFan.Value = CDec(.GetBlowFanVoltage / 1000)
                numIntakeFan.Value = CDec(.GetSuckFanLocVoltage / 1000)
            End With
        Catch ex As Exception
        End Try
        ' Outside the Try, so learning mode is requested and the panel opens even when filling the
        ' fields failed.
        mbytCmdUser = &H85
        ShowRoomIdentPanel(True)
    End Sub

    ''' <summary>
    ''' Test: the panel with the external indicator test; the indicator chosen in cboIndicator is
    ''' switched on (0x8B).
    ''' </summary>
    Private Sub btnRoomIdentTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoomIdentTest.Click
        ' Only the command code is recorded here; the panel opens without Apply, since a test has
        ' nothing to write.
        mbytCmdUser = &H8B
        ShowRoomIdentPanel(False)
    End Sub

    Private Sub btnRoomIdentCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoomIdentCancel.Click
        ' ShowDataRoomIdent hides the panel and restores Learn and Test; stopping the timer keeps
        ' a pending check from switching views later.
        ShowDataRoomIdent()
        tmrValidateLocalizationSettings.Enabled = False
    End Sub

    Private Sub ShowRoomIdentPanel(ByVal bLearn As Boolean)
        fraRoomIdentTest04.Visible = True
        ' Apply appears only for learning; a test uses the same panel with Cancel alone.
        btnSettingsRoomIdentSave.Visible = bLearn
        btnRoomIdentCancel.Visible = True
        ' Learn and Test are hidden so no second mode can be started while the panel is open.
        btnRoomIdentLearn.Visible = False
        btnRoomIdentTest.Visible = False
    End Sub

    Private Sub btnSettingsRoomIdentSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingsRoomIdentSave.Click
        ' tmrValidateLocalizationSettings returns to the room identification view once reply 7
        ' shows the new windows.
        mbytCmdUser = &H86
    End Sub

    ' 0x87 starts single-hole learning, or stops it while learning and a measurement are active.
    Private Sub btnLocSingleHoleLearningStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocSingleHoleLearningStart.Click
        mbytCmdUser = &H87
    End Sub

    Private Sub btnLocSingleHoleLearningAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocSingleHoleLearningAbort.Click
        ' Abort records the same code as Start; the state of the device decides whether 0x87
        ' starts or stops.
        mbytCmdUser = &H87
    End Sub

#End Region

#Region "Write validation"

    ''' <summary>
    ''' Runs until later replies show every visible user field as written, then switches back to
    ''' the device view and stops.
    ''' </summary>
    Private Sub tmrValidateDeviceSettings_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrValidateDeviceSettings.Tick
        ' Starts True and any mismatch or exception clears it, so the view only switches when
        ' every check passes on the same tick.
        Dim bIsValid As Boolean = True
        Dim uwSens As UShort
        Try
            With mclsM07HTMSData
                If numSensitivityUser.Visible Then
                    If MnuImperialToolStripMenuItem.Checked Then
                        ' In imperial mode the field value goes back through mclsCR.ObsConverter
                        ' with True, where ShowSettingsUser passed False, and is then scaled by
                        ' 1000 to the device unit.
                        uwSens = CUShort(mclsCR.ObsConverter(CSng(numSensitivityUser.Value), True) * 1000)
                    Else
                        ' Metric: the field is the device value divided by 1000, so 0.125 in the
                        ' field compares as 125.
                        uwSens = CUShort(numSensitivityUser.Value * 1000)
                    End If
                    If uwSens <> .GetSmokeValue10SetPoint Then bIsValid = False
                End If
                ' Each numeric field is only checked while visible, so a hidden field never blocks
                ' the switch.
                If numAlarmDelayUser.Visible And numAlarmDelayUser.Value <> .GetAlarmDelaySetPoint Then bIsValid = False
                If numAirflowThresholdUser.Visible And numAirflowThresholdUser.Value <> .GetStaticFlowDevSetPoint Then bIsValid = False
                If numFaultDelayMinutesUser.Visible And numFaultDelaySecondsUser.Visible Then
                    ' Minutes and seconds are compared as one total in seconds, the form
                    ' GetFailureDelaySetPoint holds: 2 minutes 30 seconds give 150.
                    If numFaultDelayMinutesUser.Value * 60 + numFaultDelaySecondsUser.Value <> .GetFailureDelaySetPoint Then bIsValid = False
                End If
                If numAlarmPreLevelUser.Visible And numAlarmPreLevelUser.Value <> .GetPreAlarmThreshold Then bIsValid = False
                ' The checkboxes are compared whether visible or not; any nonzero device flag
                ' counts as checked.
                If chkFaultLatchUser.Checked <> (.GetFailureStorageIsOn <> 0) Then bIsValid = False
                If chkDynamicAirflowUser.Checked <> (.GetDynFlowIsOn <> 0) Then bIsValid = False
                If chkRoomIdentUser.Checked <> (.GetSingleHoleDetectionIsOn <> 0) Then bIsValid = False
                If chkLogicSensUser.Checked <> (.GetLogicSensIsOn <> 0) Then bIsValid = False
                If chkMainAlarmRoomIdentUser.Checked <> (.GetLocalizationAlarmDelayIsOn <> 0) Then bIsValid = False
            End With
        Catch ex As Exception
            ' A failed read counts as a mismatch, so the timer keeps running and tries again on
            ' its next tick.
            bIsValid = False
        End Try

        If bIsValid Then
            ShowSettingsDevice()
            tmrValidateDeviceSettings.Enabled = False
        End If
    End Sub

    Private Sub tmrValidateAirflowSettings_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrValidateAirflowSettings.Tick
        Dim bIsValid As Boolean = True
        Try
            With mclsM07HTMSData
                ' Field volts times 1000 against the device value: 12.5 in the field matches
                ' 12500.
                If numFanVoltageUser.Visible And numFanVoltageUser.Value * 1000 <> .GetUFanSetPointHigh Then bIsValid = False
                If numGeoHeightUser.Visible And numGeoHeightUser.Value <> .GetAltitude Then bIsValid = False
                If numAirPressureUser.Visible And numAirPressureUser.Value <> .GetAirPressureSetPoint Then bIsValid = False
            End With
        Catch ex As Exception
            ' As in the device check, an exception keeps the timer running for another try.
            bIsValid = False
        End Try

        If bIsValid Then
            ShowSettingsAirflowDevice()
            tmrValidateAirflowSettings.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs until reply 7 shows the windows last computed by SendRoomIdentSettings and the visible
    ''' blow-out time and fan voltages, then shows the room identification view and stops.
    ''' </summary>
    Private Sub tmrValidateLocalizationSettings_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrValidateLocalizationSettings.Tick
        Dim bIsValid As Boolean = True
        Try
            With mclsM07HTMSData
                Dim asngMax() As Single = {.GetSuckTime1Max, .GetSuckTime2Max, .GetSuckTime3Max, .GetSuckTime4Max, .GetSuckTime5Max}
                Dim asngMin() As Single = {.GetSuckTime1Min, .GetSuckTime2Min, .GetSuckTime3Min, .GetSuckTime4Min, .GetSuckTime5Min}
                For i As Integer = 0 To 4
                    ' The stored windows are rounded to whole numbers by CShort before comparing
                    ' with the reply's times; CShort rounds halves to even, so 12.5 compares as 12
                    ' and 13.5 as 14.
                    If CShort(madblLocTimeMax(i)) <> asngMax(i) Or CShort(madblLocTimeMin(i)) <> asngMin(i) Then bIsValid = False
                Next
                ' The blow-out time is compared directly, the two fan fields scaled by 1000 the
                ' same way btnRoomIdentLearn_Click divided them.
                If numBlowOutTime.Visible And numBlowOutTime.Value <> .GetBlowTime Then bIsValid = False
                If numBlowOutFan.Visible And numBlowOutFan.Value * 1000 <> .GetBlowFanVoltage Then bIsValid = False
                If numIntakeFan.Visible And numIntakeFan.Value * 1000 <> .GetSuckFanLocVoltage Then bIsValid = False
            End With
        Catch ex As Exception
            bIsValid = False
        End Try

        If bIsValid Then
            ShowDataRoomIdent()
            tmrValidateLocalizationSettings.Enabled = False
        End If
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Live data only: the counter advances on every complete poll round and a file is written
    ''' when it reaches 1, so on the first round and then once every AUTOSAVEINTERVAL rounds.
    ''' </summary>
    Private Sub AutoSave()
        ' A loaded file is not live data, so nothing is written and the counter does not move.
        If msLoadedFileName <> "" Then Exit Sub

        Try
            ' Counting before the check makes the first round after a reset write at once. With an
            ' interval of 3 the counter runs 1, 2, 3 and back to 0, so files are written on rounds
            ' 1, 4 and 7.
            miAutosaveCounter = miAutosaveCounter + 1
            If (miAutosaveCounter = 1) Then
                ' SaveData writes nothing while a reply is missing; that round still counts, and
                ' the next try waits until the counter comes round to 1 again.
                SaveData(True)
            End If
        Catch ex As Exception
        End Try

        ' Outside the Try, so the counter wraps even when the save threw.
        If miAutosaveCounter >= AUTOSAVEINTERVAL Then
            miAutosaveCounter = 0
        End If
    End Sub

    ''' <summary>
    ''' Hands the stored replies to the host as one multi-telegram file, the form
    ''' frmMain.LoadDeviceDataFile reads: 0, 8, the eight lengths (high byte first), then replies 1
    ''' to 8. With the save dialog and the save name as preset, or (autosave) without dialog under
    ''' save name, serial number and yyyyMMdd. Nothing is saved before all eight replies are in.
    ''' </summary>
    Private Sub SaveData(ByVal bAutoSave As Boolean)
        Dim lstData As New List(Of Byte)
        With mclsM07HTMSData
            ' The replies are taken in the order 1 to 8; lengths and data are written in this same
            ' order.
            Dim aReplies()() As Byte = {.H07Cmd01, .H07Cmd02, .H07Cmd03, .H07Cmd04, .H07Cmd05, .H07Cmd06, .H07Cmd07, .H07Cmd08}
            lstData.Add(0)
            ' After the leading 0 comes the count of replies, here 8.
            lstData.Add(CByte(aReplies.Length))
            For Each aReply As Byte() In aReplies
                ' Leaving here discards the partly built list, so no event is raised and no file
                ' is written.
                If IsNothing(aReply) Then Exit Sub
                ' Each length takes two bytes, high first: a reply of 300 bytes gives 1 and 44. A
                ' length of 65536 or more does not fit, and CByte then raises OverflowException.
                lstData.Add(CByte(aReply.Length \ 256))
                lstData.Add(CByte(aReply.Length Mod 256))
            Next
            ' All lengths come before any data, so a reader can split the data from the header
            ' alone.
            For Each aReply As Byte() In aReplies
                lstData.AddRange(aReply)
            Next
            If bAutoSave Then
                ' The date part is a four-digit year with two-digit month and day, so all
                ' autosaves of one day share one name.
                RaiseEvent evSaveDiag3File(lstData.ToArray, .DeviceSaveName & "_" & .SerialNumber & "_" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00"), False)
            Else
                ' With True the host shows the save dialog with the save name as preset.
                RaiseEvent evSaveDiag3File(lstData.ToArray, .DeviceSaveName, True)
            End If
        End With
    End Sub

    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuSaveToolStripMenuItem.Click
        ' A manual save always goes through the dialog and leaves the autosave counter untouched.
        SaveData(False)
    End Sub

    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuLoadToolStripMenuItem.Click
        RaiseEvent evLoadFile()
    End Sub

    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuCloseToolStripMenuItem.Click
        RaiseEvent evClose()
    End Sub

#End Region

#Region "Help"

    ''' <summary>
    ''' Gives each clickable indicator its help keyword; with bWriteHelpLog one line per control
    ''' goes to the help log under My Documents\DIAG4\Events.
    ''' </summary>
    Private Sub SetHelp(ByVal bWriteHelpLog As Boolean)
        ' Every listed control gets this same keyword; only the help string differs between them.
        Dim sKeyword As String = "000"
        ' Picture and label of each message are listed in pairs so either one opens help; the list
        ' matches the Handles clause of picGauge01_Click, which gives these controls their click.
        For Each objControl As Control In New Control() {picGauge01, lblAirFlow01, picGraph02, lblDetectorState01, _
                picErrAirflow05, lblErrAirflow05, picErrAirflow06, lblErrAirflow06, picErrAirflow07, lblErrAirflow07, _
                picErrAirflowTooLarge, lblErrAirflowTooLarge, picErrAirflowTooSmall, lblErrAirflowTooSmall, _
                picErrDetectorDusty, lblErrDetectorDusty, picErrDetectorFault, lblErrDetectorFault, _
                picErrFirePanelInterfaceDefective, lblErrFirePanelInterfaceDefective, picErrProgramFault, lblErrProgramFault, _
                picErrRedundancyFanActive, lblErrRedundancyFanActive, picErrWrongSensitivity, lblErrWrongSensitivity, _
                picInfoLearn, picIntakeFanInfo, picBlowOutFanInfo, picBlowOutTimeInfo}
            SetHelpProvider(objControl, sKeyword, bWriteHelpLog)
        Next
        'help menu
        SetHelpProvider(picHelpMnu, "index", bWriteHelpLog)
    End Sub

    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String, ByVal bWriteHelpLog As Boolean)
        Try
            ' DirectCast throws for anything that is not a Control; the Catch then skips that
            ' control silently.
            Dim objControl As Control = DirectCast(objObject, Control)
            HelpProvider1.SetHelpKeyword(objControl, sHelpKeyword)
            ' A label gets its visible text as help string, any other control its name.
            If TypeOf objObject Is Label Then
                HelpProvider1.SetHelpString(objControl, objControl.Text)
            Else
                HelpProvider1.SetHelpString(objControl, objControl.Name)
            End If
            objControl.Cursor = Cursors.Help

            ' The log line is appended (WriteAllText with append True), and the folder is created
            ' on first use.
            If bWriteHelpLog Then
                Dim sDir As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DIAG4\Events"
                If Not My.Computer.FileSystem.DirectoryExists(sDir) Then My.Computer.FileSystem.CreateDirectory(sDir)
                My.Computer.FileSystem.WriteAllText(sDir & "\" & DEFAULTFILENAME & "_Help_System.txt", _
                    DEFAULTFILENAME & " (" & Now & ")  " & sHelpKeyword & " = " & objControl.Name & vbNewLine, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' The keyword is read back from HelpProvider1 at click time, with the current language.
    Private Sub ShowHelp(ByVal objObject As Object)
        ' DirectCast needs a Control, so a menu item cannot be passed here itself.
        RaiseEvent evShowHelp(mclsM07HTMSData.DeviceNumber, DiagLanguageId, HelpProvider1.GetHelpKeyword(DirectCast(objObject, Control)))
    End Sub

    Private Sub picGauge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGauge01.Click, lblAirFlow01.Click, picGraph02.Click, lblDetectorState01.Click, _
            picErrAirflow05.Click, lblErrAirflow05.Click, picErrAirflow06.Click, lblErrAirflow06.Click, picErrAirflow07.Click, lblErrAirflow07.Click, _
            picErrAirflowTooLarge.Click, lblErrAirflowTooLarge.Click, picErrAirflowTooSmall.Click, lblErrAirflowTooSmall.Click, _
            picErrDetectorDusty.Click, lblErrDetectorDusty.Click, picErrDetectorFault.Click, lblErrDetectorFault.Click, _
            picErrFirePanelInterfaceDefective.Click, lblErrFirePanelInterfaceDefective.Click, picErrProgramFault.Click, lblErrProgramFault.Click, _
            picErrRedundancyFanActive.Click, lblErrRedundancyFanActive.Click, picErrWrongSensitivity.Click, lblErrWrongSensitivity.Click, _
            picInfoLearn.Click, picIntakeFanInfo.Click, picBlowOutFanInfo.Click, picBlowOutTimeInfo.Click
        ' All listed controls share this handler; the sender tells ShowHelp whose keyword to read.
        ShowHelp(sender)
    End Sub

    ' The menu item is no Control: it borrows picHelpMnu, whose keyword opens the index page.
    Private Sub MnuHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ShowHelp(picHelpMnu)
    End Sub

    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        Dim sV As String = Me.ProductVersion
        Try
            ' Drops the last dotted part: a version "a.b.c.d" shows as "Va.b.c". Without any dot
            ' LastIndexOf gives -1, Substring throws and the full version is kept.
            sV = sV.Substring(0, sV.LastIndexOf("."))
        Catch ex As Exception
        End Try
        RaiseEvent evShowInfo(mclsM07HTMSData.DeviceName, "V" & sV)
    End Sub

#End Region

#Region "Settings menu"

    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click
        RaiseEvent evCOMPort()
    End Sub

    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click
        ' Same language filter as the other displays: slots 0 to 3 and 13 stay zero.
        Dim obytLanguage() As Byte = {0, 0, 0, 0, 6, 7, 8, 9, 10, 11, 12, 13, 14, 0, 16, 17, 18}
        RaiseEvent evLanguage(obytLanguage)
    End Sub

    ' Temperature codes are 0 for Celsius and 1 for Fahrenheit, unit codes 1 metric and 2
    ' imperial. The shown values are redrawn at once from the stored replies.
    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False
        RaiseEvent evSetTemperature(0)
        ' Redrawing from the stored reply 8 shows the new unit without waiting for the next poll.
        RefreshDeviceData()
    End Sub

    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True
        RaiseEvent evSetTemperature(1)
        RefreshDeviceData()
    End Sub

    Private Sub MnuMetricToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMetricToolStripMenuItem.Click
        MnuMetricToolStripMenuItem.Checked = True
        MnuImperialToolStripMenuItem.Checked = False
        RaiseEvent evSetUnit(1)
        RefreshDeviceData()
    End Sub

    Private Sub MnuImperialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuImperialToolStripMenuItem.Click
        MnuMetricToolStripMenuItem.Checked = False
        MnuImperialToolStripMenuItem.Checked = True
        RaiseEvent evSetUnit(2)
        RefreshDeviceData()
    End Sub

    Private Sub RefreshDeviceData()
        Dim aData() As Byte = mclsM07HTMSData.H07Cmd08
        ' Before the first reply 8 nothing is redrawn; the next reply is then drawn in the new
        ' unit.
        If Not IsNothing(aData) Then ShowDeviceData(aData)
    End Sub

#End Region

#Region "Device search"

    ''' <summary>
    ''' While the search dialog is open every telegram goes to it and the poll sends broadcasts. A
    ''' serial other than the current one is polled next with subcommand 1 and the serial lock
    ''' released, so the first answer of that device locks onto it.
    ''' </summary>
    Private Sub MnuSearchDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSearchDeviceToolStripMenuItem.Click
        With mfrmDeviceSearch
            ' The dialog starts with the current serial, so closing it unchanged keeps polling the
            ' same device.
            .SerialNumberChoosen = mclsM07HTMSData.SerialNumber
            mbDeviceSearchIsActive = True
            ' ShowDialog is modal, so the flag is True exactly while the dialog is open and the
            ' poll sends broadcasts meanwhile.
            .ShowDialog()
            mbDeviceSearchIsActive = False
            If .SerialNumberChoosen <> mclsM07HTMSData.SerialNumber Then
                ' Sets the form's own SerialNumberChoosen from the dialog's choice.
                SerialNumberChoosen = .SerialNumberChoosen
                ' Restarting at subcommand 1 makes the next poll a first request to the new
                ' device.
                mbytCmdNext = 1
                mbLockSerialNumber = False
            End If
        End With
    End Sub

#End Region

#Region "Report"

    ''' <summary>
    ''' Report of the shown values after the comment dialog. Columns are tab separated for the
    ''' seven column stops of the host's report window.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click
        Dim lstTXT As New List(Of String)
        Dim sSYM(0, 1) As String

        Dim objComment As New frmReportComment
        objComment.Text = msLang_frmReportCommentHeadline
        objComment.Icon = My.Resources.IconLupe_PA
        ' Any result other than OK cancels the report; the dialog is disposed on this path here
        ' and on the other path at the end.
        If objComment.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            objComment.Dispose()
            Exit Sub
        End If
        Try
            With mclsM07HTMSData
                ' Empty comment lines are left out, so the report may start directly with the
                ' separator line.
                If objComment.txtComment1.Text <> "" Then lstTXT.Add(objComment.txtComment1.Text)
                If objComment.txtComment2.Text <> "" Then lstTXT.Add(objComment.txtComment2.Text)
                ' Each row puts a caption and its value with two tabs between them; the alarm
                ' relay counts as ON when its state is 1, the fault relay when its state is 0.
                lstTXT.AddRange(New String() {LIN, .DeviceName & F_BOLD, EMP, _
                    lblSerialDeviceD.Text & TAB & TAB & lblSerialDevice.Text, _
                    msLang_PrintDate & TAB & TAB & CStr(Now), _
                    fraStatus01.Text & TAB & TAB & CStr(.DeviceTimeStamp), LIN, EMP, TabPage1.Text & F_BOLD, EMP, _
                    fraSmokelevel01.Text & TAB & TAB & lblSmokelevel01.Text, _
                    fraAirFlow01.Text & TAB & TAB & lblAirFlow01.Text & " (" & lblTemperature01.Text & ")", _
                    fraDetectorState01.Text & TAB & TAB & lblDetectorState01.Text, _
                    lblRelayAlarmMain01.Text & TAB & TAB & IIf(.io_GetAlarmRelState = 1, ON_, OFF), _
                    lblRelayFault01.Text & TAB & TAB & IIf(.io_GetFailRelState = 0, ON_, OFF), EMP, _
                    TabPage3.Text & F_BOLD, EMP, _
                    lblSensitivityD.Text & TAB & TAB & lblSensitivity.Text & BLK & lblSensitivityU.Text, _
                    lblAlarmDelayD.Text & TAB & TAB & lblAlarmDelay.Text & BLK & lblAlarmDelayU.Text, _
                    lblAirflowThresholdD.Text & TAB & TAB & lblAirflowThreshold.Text & BLK & lblAirflowThresholdU.Text, _
                    lblFaultDelayD.Text & TAB & TAB & lblFaultDelayMinutes.Text & BLK & lblFaultDelayMinutesU.Text & BLK & lblFaultDelaySeconds.Text & BLK & lblFaultDelaySecondsU.Text, _
                    lblAlarmPreLevelD.Text & TAB & TAB & lblAlarmPreLevel.Text & BLK & lblAlarmPreLevelU.Text, _
                    lblFaultLatchD.Text & TAB & TAB & IIf(chkFaultLatch.Checked, msLang_On, msLang_Off), _
                    lblDynamicAirflowD.Text & TAB & TAB & IIf(chkDynamicAirflow.Checked, msLang_On, msLang_Off), _
                    lblRoomIdentD.Text & TAB & TAB & IIf(chkRoomIdent.Checked, msLang_On, msLang_Off), _
                    lblLogicSensD.Text & TAB & TAB & IIf(chkLogicSens.Checked, msLang_On, msLang_Off), _
                    lblMainAlarmRoomIdentD.Text & TAB & TAB & IIf(chkMainAlarmRoomIdent.Checked, msLang_On, msLang_Off), _
                    lblGeoHeightD.Text & TAB & TAB & lblGeoHeight.Text & BLK & lblGeoHeightU.Text, _
                    lblAirPressureD.Text & TAB & TAB & lblAirPressure.Text & BLK & lblAirPressureU.Text, _
                    lblFanVoltageD.Text & TAB & TAB & lblFanVoltage.Text & BLK & lblFanVoltageU.Text, EMP, _
                    lblSoftwareD.Text & TAB & TAB & lblSoftware.Text, lblParameterD.Text & TAB & TAB & lblParameter.Text, EMP, _
                    TabPage4.Text & F_BOLD, EMP, _
                    lblAirSamplingPointA.Text & TAB & TAB & lblTransportTimeA.Text & BLK & msLang_Seconds, _
                    lblAirSamplingPointB.Text & TAB & TAB & lblTransportTimeB.Text & BLK & msLang_Seconds, _
                    lblAirSamplingPointC.Text & TAB & TAB & lblTransportTimeC.Text & BLK & msLang_Seconds, _
                    lblAirSamplingPointD.Text & TAB & TAB & lblTransportTimeD.Text & BLK & msLang_Seconds, _
                    lblAirSamplingPointE.Text & TAB & TAB & lblTransportTimeE.Text & BLK & msLang_Seconds, EMP, _
                    TabPage2.Text & F_BOLD, EMP, lblErrActLegend.Text, "|" & TAB & lblErrSavLegend.Text, "|" & TAB & "|"})
                ' Messages shown on the messages tab, active and saved columns first.
                For Each objLabel As Label In New Label() {lblErrAirflowTooSmall, lblErrAirflowTooLarge, lblErrAirflow06, lblErrAirflow05, lblErrAirflow07, lblErrRedundancyFanActive, lblErrDetectorDusty, lblErrDetectorFault, lblErrFirePanelInterfaceDefective, lblErrProgramFault}
                    ' Each message row holds the active and saved columns from
                    ' GetErrorMessage4Report, then the label text.
                    lstTXT.Add(GetErrorMessage4Report(objLabel))
                Next
                ' The wrong-sensitivity message is added only for device 14, the number
                ' DeviceConfiguration uses for the LSN status frame.
                If .DeviceNumber = 14 Then lstTXT.Add(GetErrorMessage4Report(lblErrWrongSensitivity))
                lstTXT.AddRange(New String() {EMP, LIN})

                ' One symbol row pairs the device name with F_ITAL for evShowRtxReport.
                sSYM(0, 0) = .DeviceName
                sSYM(0, 1) = F_ITAL
                RaiseEvent evShowRtxReport(MnuReportToolStripMenuItem.Text, .DeviceSaveName, lstTXT.ToArray, sSYM)
            End With
        Catch ex As Exception
        End Try
        ' After the Try, so the dialog is released even when building the report failed.
        objComment.Dispose()
    End Sub

    ''' <summary>
    ''' Active / saved columns of one message, read from the colour of its picture: yellow is
    ''' active, the saved image on white is saved.
    ''' </summary>
    Private Function GetErrorMessage4Report(ByVal objLabel As Label) As String
        ' The picture is found by name: lblErrDetectorDusty becomes picErrDetectorDusty by
        ' dropping "lbl". With no such control the empty result throws on (0), and the caller's
        ' Catch skips the whole report.
        Dim objPic As PictureBox = DirectCast(Controls.Find("pic" & objLabel.Name.Substring(3), True)(0), PictureBox)
        ' ShowErrMessage sets yellow only for an active message.
        Dim bActive As Boolean = (objPic.BackColor = Color.Yellow)
        ' A reference comparison: ShowErrMessage assigns picErrSavLegend.Image itself, so Is finds
        ' the saved state without comparing pixels.
        Dim bSaved As Boolean = (objPic.Image Is picErrSavLegend.Image)
        Return IIf(bActive, ON_, OFF) & TAB & IIf(bSaved, ON_, OFF) & TAB & objLabel.Text
    End Function

#End Region

End Class
