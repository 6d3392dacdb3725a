' Handles the form's side of the serial device dialogue. ParamIn stores the language table and
' fills the menu and unit captions from it, and GetLanguageTableLabelText resolves each key.
' DataIn handles every received frame: it filters by serial number, names the device, decodes it,
' updates the view and answers with the next poll command. SendNextCommand and SendUserCommand
' build frames with the serial number high byte first and raise evMakeDataTX. The state they share
' is mbytCmdNext, mbytCmdUser, mbLockSerialNumber and SerialNumberChoosen. ParamIn must run before
' any caption lookup, because every lookup reads the DiagDataSet it stores.
Imports System.Threading
Imports CommonRes
Imports M07HTMS.clsM07HTMSData

Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    'Eigene Ereignisdeklaration
    '

    'Suchform

    'Common Ressources


    '********************************************************************************************
    '*  Module Level Constants
    '********************************************************************************************

    '********************************************************************************************
    '*  Module Level Variables
    '********************************************************************************************

    'language string for LED RX1

    ''' <summary>
    ''' Überträgt die (gerade gültige) Language-Tabelle an die Form
    ''' </summary>
    ''' <remarks>Es wird immer die gesamte Language-Tabelle übertragen</remarks>
    Friend Sub ParamIn(ByVal objParamDataSet As DataSet)

        ' Any exception stops the caption update at that point and is swallowed. Captions already
        ' set keep their new text and the rest keep their old text.
        Try

            'Datenset merken
            DiagDataSet = objParamDataSet

            ' Each key is LABELPREFIX joined to a number, and each call scans the whole table
            ' again. A key that is not in the table gives the caption "n.a.".
            MnuFileToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 2)
            MnuLoadToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 3)
            MnuSaveToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 11)
            MnuCloseToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 4)
            MnuReportToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 12)
            MnuCreateToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 13)

            MnuSettingsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 5)
            MnuCOMPortToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 6)
            MnuLanguageToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 7)

            MnuTemperatureToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 16)
            MnuCelsiusToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 17)
            MnuFahrenheitToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 18)

            MnuMetricToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 49)
            MnuImperialToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 50)

            MnuHelpToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 8)
            MnuInfoToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 9)

            msLang_PrintDate = GetLanguageTableLabelText(LABELPREFIX & 31)
            msLang_frmReportCommentHeadline = GetLanguageTableLabelText(LABELPREFIX & 26)

            ' The three unit words pass through ClearDescription once, are cached in fields and
            ' then reused by the many unit labels below. The airflow threshold and pre-alarm unit
            ' labels both use key 36.
            msLang_Minutes = mclsCR.ClearDescription(GetLanguageTableLabelText(LABELPREFIX & 71))
            msLang_Seconds = mclsCR.ClearDescription(GetLanguageTableLabelText(LABELPREFIX & 22))
            msLang_Voltage = mclsCR.ClearDescription(GetLanguageTableLabelText(LABELPREFIX & 56))

            lblAlarmDelayU.Text = msLang_Seconds
            lblAirflowThresholdU.Text = GetLanguageTableLabelText(LABELPREFIX & 36)
            lblFaultDelayMinutesU.Text = msLang_Minutes
            lblFaultDelaySecondsU.Text = msLang_Seconds
            lblAlarmPreLevelU.Text = GetLanguageTableLabelText(LABELPREFIX & 36)

            lblFanVoltageU.Text = msLang_Voltage
            lblTransportTimeESecondsU.Text = msLang_Seconds
            lblTransportTimeDSecondsU.Text = msLang_Seconds
            lblTransportTimeCSecondsU.Text = msLang_Seconds
            lblTransportTimeBSecondsU.Text = msLang_Seconds
            lblTransportTimeASecondsU.Text = msLang_Seconds
            lblTransportTimeESecondsULearn.Text = msLang_Seconds
            lblTransportTimeDSecondsULearn.Text = msLang_Seconds
            lblTransportTimeCSecondsULearn.Text = msLang_Seconds
            lblTransportTimeBSecondsULearn.Text = msLang_Seconds
            lblTransportTimeASecondsULearn.Text = msLang_Seconds

            lblBlowOutTimeU.Text = msLang_Seconds
            lblBlowOutFanU.Text = msLang_Voltage
            lblIntakeFanU.Text = msLang_Voltage

            lblBlowOutTimeULearn.Text = msLang_Seconds
            lblBlowOutFanULearn.Text = msLang_Voltage
            lblIntakeFanULearn.Text = msLang_Voltage

            lblPreSelectionTimeMin.Text = msLang_Minutes
            lblPreSelectionTimeSec.Text = msLang_Seconds
            lblIndicatorActually.Text = GetLanguageTableLabelText(LABELPREFIX & 60)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' gibt den suchten Text zu sLabelName aus der Übersetzungsdatei zurück
    ''' </summary>
    Private Function GetLanguageTableLabelText(ByVal sLabelName As String) As String

        ' "n.a." is the result for every failure path: a missing table, a missing column, no rows,
        ' no matching key, or an exception.
        Dim sTranslation As String = "n.a."
        Dim iLoop As Integer

        Try
            ' check for valid language table
            Dim iMaxTable As Integer = DiagDataSet.Tables.Count
            ' A usable table needs at least one table, at least two columns (key in column 0, text
            ' in column 1) and at least one row.
            If (iMaxTable < 1) Then
                Return sTranslation
            End If

            Dim iMaxColumn As Integer = DiagDataSet.Tables(0).Columns.Count
            If (iMaxColumn < 2) Then
                Return sTranslation
            End If

            Dim iMaxRow As Integer = DiagDataSet.Tables(0).Rows.Count
            If (iMaxRow < 1) Then
                Return sTranslation
            End If

            ' The scan is linear and the first matching row wins, so later rows with the same key
            ' are ignored. A cell that cannot be converted raises an exception, which leaves the
            ' default in place.
            For iLoop = 0 To (iMaxRow - 1)
                If (sLabelName = DiagDataSet.Tables(0).Rows(iLoop).Item(0)) Then
                    sTranslation = DiagDataSet.Tables(0).Rows(iLoop).Item(1)
                    Exit For
                End If
            Next

        Catch ex As Exception

        End Try

        Return sTranslation

    End Function

    ''' <summary>
    ''' Formular Anzeige
    ''' - Temperatur je nach Required Unit
    ''' </summary>
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)
        ' Only one frame is handled per call. Answering replies to poll commands 1 to 8 with the
        ' next command keeps the poll cycle running.
        Dim iRet As Integer
        Dim iIndex As Integer

        'Schnittstelle zur Suchform
        If mbDeviceSearchIsActive Then
            ' While the device search is active, it receives every raw frame and this form does
            ' nothing with them.
            mfrmDeviceSearch.DataIn(aData)
            Return
        End If

        ' serial number has to follow -> check if choosen serial number is received
        If mbLockSerialNumber Then
            ' When aData(1) is 255 the header is two bytes longer, so iIndex is 4, otherwise 2.
            ' The device code is at iIndex, the command at iIndex+1 and the serial number at
            ' iIndex+2 to iIndex+5.
            If aData(1) = 255 Then
                iIndex = 4
            Else
                iIndex = 2
            End If
            ' The four serial bytes are read high byte first. With iIndex 2, bytes 00 00 01 02 at
            ' positions 4 to 7 give 258. A mismatch drops the frame without any UI change. This
            ' check runs outside the Try.
            If CUInt(aData(2 + iIndex) * 2 ^ 24 + aData(3 + iIndex) * 2 ^ 16 + aData(4 + iIndex) * 2 ^ 8 + aData(5 + iIndex)) <> mclsM07HTMSData.SerialNumber Then Return
        End If

        Try
            With mclsM07HTMSData

                If (aData(1) = 255) Then
                    iIndex = 4
                Else
                    iIndex = 2
                End If

                Dim bDeviceCode As Byte = aData(iIndex)

                ' asParam(6) selects the naming table: 1 and 2 come from the device search, and
                ' anything else uses the default names. The string is compared with a number
                ' through implicit conversion.
                If asParam(6) = 1 Then
                    '' case from SearchDevice form
                    '' otherwise commandsets are unknown
                    Select Case bDeviceCode
                        Case 7
                            .DeviceName = "FCS-320-TM"
                            .DeviceSaveName = "FCS-320-TM"
                        Case 14
                            .DeviceName = "FAS-420-TM"
                            .DeviceSaveName = "FAS-420-TM"
                        Case Else
                            .DeviceName = "Unknown"
                            .DeviceSaveName = "Unknown"
                    End Select

                ElseIf asParam(6) = 2 Then
                    '' case from SearchDevice form
                    '' VentumLite
                    Icon = My.Resources.IconLupe_PA
                    Select Case bDeviceCode
                        Case 7
                            .DeviceName = "VENTUM LITE"
                            .DeviceSaveName = "VentumLite"
                        Case Else
                            .DeviceName = "Unknown"
                            .DeviceSaveName = "Unknown"
                    End Select
                Else
                    Select Case bDeviceCode
                        Case 7
                            .DeviceName = "TITANUS MICRO·SENS"
                            .DeviceSaveName = DEFAULTFILENAME
                        Case 14
                            .DeviceName = "TITANUS MICRO·SENS LSNi"
                            .DeviceSaveName = "LSNi_TMS"
                        Case Else
                            .DeviceName = "Unknown"
                            .DeviceSaveName = "Unknown"
                    End Select
                End If

                ' A negative decoder result ends handling, with the window title set to the name
                ' chosen just above.
                iRet = mclsM07HTMSData.DataDecoder(aData)
                If iRet < 0 Then
                    Me.Text = mclsM07HTMSData.DeviceName
                    Exit Sub
                End If

                ' A result of 1 locks the form to this device's serial number, so later frames
                ' from other serials are dropped at the top. It also switches to the collecting
                ' view and restarts the autosave count.
                If (iRet = 1) Then
                    mbLockSerialNumber = True
                    SerialNumberChoosen = mclsM07HTMSData.SerialNumber
                    ShowCollectingDeviceData(True)
                    miAutosaveCounter = 0
                End If

                'Sonderbehandlung TX falls !!!
                If asParam.GetUpperBound(0) >= 0 Then Me.DiagFileName = asParam(0)
                ' asParam(0) to asParam(3) carry the file name, language id, temperature setting
                ' and unit setting, converted with CByte where numeric.
                If asParam.GetUpperBound(0) >= 0 Then msLoadedFileName = asParam(0)
                If asParam.GetUpperBound(0) >= 1 Then Me.DiagLanguageId = CByte(asParam(1))
                If asParam.GetUpperBound(0) >= 2 Then Me.DiagTemperature = CByte(asParam(2))
                If asParam.GetUpperBound(0) >= 3 Then Me.DiagUnits = CByte(asParam(3))
                'Menüs
                If Me.DiagTemperature = 1 Then
                    ' DiagTemperature 1 checks Fahrenheit, and any other value checks Celsius.
                    MnuCelsiusToolStripMenuItem.Checked = False
                    MnuFahrenheitToolStripMenuItem.Checked = True
                Else
                    MnuCelsiusToolStripMenuItem.Checked = True
                    MnuFahrenheitToolStripMenuItem.Checked = False
                End If
                ' DiagUnits 1 checks Metric, and any other value checks Imperial.
                If Me.DiagUnits = 1 Then
                    MnuMetricToolStripMenuItem.Checked = True
                    MnuImperialToolStripMenuItem.Checked = False
                Else
                    MnuMetricToolStripMenuItem.Checked = False
                    MnuImperialToolStripMenuItem.Checked = True
                End If

                'Rest des Formulares neu anzeigen
                If .DataDecoder(aData) < 0 Then
                    ' The decoder runs a second time on the same frame. A negative result hides
                    ' the tabs and shows the invalid-receive text instead of the device data.
                    Me.TabControl1.Visible = False
                    lblLED_RX1.Text = msLang_ReceiveInvalid
                    Led_RX_Online()
                    Me.Text = .DeviceName
                Else
                    lblLED_RX1.Text = msLang_Receive
                    Led_RX_On()
                    ShowDeviceData(aData)
                End If

                'Enable next command
                If aData(1) = 255 Then
                    iIndex = 4
                Else
                    iIndex = 2
                End If
                ' The command byte of the reply decides the next poll command.
                mbytCmdReceived = aData(iIndex + 1)

                Select Case mbytCmdReceived
                    ' Each reply to poll command n sends n+1. For example, a reply to 3 sends 4.
                    Case &H1 : mbytCmdNext = &H2 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H2 : mbytCmdNext = &H3 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H3 : mbytCmdNext = &H4 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H4 : mbytCmdNext = &H5 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H5 : mbytCmdNext = &H6 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H6 : mbytCmdNext = &H7 : SendNextCommand() : tmrAutoSend.Tag = 1
                    Case &H7 : mbytCmdNext = &H8 : SendNextCommand() : tmrAutoSend.Tag = 1
                    ' Command 8 wraps back to 2, so command 1 is only sent at the start. Each
                    ' completed pass ends the collecting view if the tabs are still hidden, then
                    ' autosaves. Replies with other command bytes send nothing from here.
                    Case &H8 : mbytCmdNext = &H2 : SendNextCommand() : tmrAutoSend.Tag = 1
                        If TabControl1.Visible = False Then
                            ShowCollectingDeviceData(False)
                        End If
                        AutoSave()
                End Select
            End With

        Catch ex As Exception
            ' On any exception the title falls back to the device name, and no next command is
            ' sent for this frame.
            Me.Text = mclsM07HTMSData.DeviceName
        End Try

    End Sub

    ''' <summary>
    ''' True shows the progress bar and hides the tabs and the Report, Save, Temperature and Units
    ''' menus, and False reverses both.
    ''' </summary>
    Private Sub ShowCollectingDeviceData(ByVal bShowCollecting As Boolean)
        'während Ansprechen Controls verstecken

        objProgressBarWait.Visible = bShowCollecting
        lblProgressBarWait.Visible = bShowCollecting

        TabControl1.Visible = Not (bShowCollecting)
        MnuReportToolStripMenuItem.Visible = Not (bShowCollecting)
        MnuSaveToolStripMenuItem.Visible = Not (bShowCollecting)
        MnuTemperatureToolStripMenuItem.Visible = Not (bShowCollecting)
        MunUnitsToolStripMenuItem.Visible = Not (bShowCollecting)
    End Sub

#Region "Communicaton"

#Region "NextCommand"
    ''' <summary>
    ''' A pending user command takes this turn instead of mbytCmdNext. SendUserCommand then clears
    ''' mbytCmdUser, so a later call sends the poll command again.
    ''' </summary>
    Private Sub SendNextCommand()
        'wenn User befehl dann ausgeben
        If (mbytCmdUser > 0) Then
            SendUserCommand(mbytCmdUser)
            Return
        End If

        'byte-Array erstellen
        Dim abytData(5) As Byte
        Dim abytSerialNumber(3) As Byte
        ' The 6-byte frame is: device number, command, then the 4 serial bytes.
        abytData(0) = mclsM07HTMSData.DeviceNumber
        abytData(1) = mbytCmdNext

        ' BitConverter returns the lowest byte first on little-endian Windows, so copying indices
        ' 3 to 0 sends the serial number high byte first. For example, 0x01020304 goes out as 01
        ' 02 03 04. Subcommand 1 goes to the serial chosen by the device search.
        If mbytCmdNext = 1 Then
            abytSerialNumber = BitConverter.GetBytes(SerialNumberChoosen)
        Else
            abytSerialNumber = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        End If
        abytData(2) = abytSerialNumber(3)
        abytData(3) = abytSerialNumber(2)
        abytData(4) = abytSerialNumber(1)
        abytData(5) = abytSerialNumber(0)

        RaiseEvent evMakeDataTX(abytData, True)

    End Sub
#End Region

#Region "UserCommand"
    ''' <summary>
    ''' This builds the same 6-byte frame as SendNextCommand. Commands 84, 85 and 8A hex send that
    ''' frame as it is, and the other known commands build their own frames. An unknown command
    ''' sends nothing, but mbytCmdUser is still cleared afterwards.
    ''' </summary>
    Private Sub SendUserCommand(ByVal bytCmd As Byte)

        'byte-Array erstellen
        Dim abytData(5) As Byte
        Dim abytSerialNumber(3) As Byte
        abytData(0) = mclsM07HTMSData.DeviceNumber
        abytData(1) = bytCmd

        abytSerialNumber = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        abytData(2) = abytSerialNumber(3)
        abytData(3) = abytSerialNumber(2)
        abytData(4) = abytSerialNumber(1)
        abytData(5) = abytSerialNumber(0)

        Select Case bytCmd
            Case &H81 : SendDeviceSettings(bytCmd)
            Case &H83 : SendAirflowSettings(bytCmd)
            Case &H84 : RaiseEvent evMakeDataTX(abytData, True) ' disarming
            Case &H85 : RaiseEvent evMakeDataTX(abytData, True) ' learning
            Case &H86 : SendRoomIdentSettings(bytCmd)
            Case &H87
                ' The two values are combined with a bitwise And. Only when both have a common bit
                ' set is the stop measurement sent, and in every other case the start measurement
                ' is sent.
                If (mclsM07HTMSData.LOC_GetLearningIsOn And mclsM07HTMSData.LocalizationInProgress) <> 0 Then
                    SendCommand_LocalizingStopTimeMeasure(bytCmd)
                Else
                    SendCommand_LocalizingStartTimeMeasure(bytCmd)
                End If
            Case &H8A : RaiseEvent evMakeDataTX(abytData, True) ' ClearSmokeAlarm
            Case &H8B : SendCommand_IndicatorTest(bytCmd)
        End Select

        'User Command löschen
        mbytCmdUser = 0

    End Sub

    ''' <summary>
    ''' Builds a 53-byte frame of which only bytes 0 to 32 are filled, and the rest stay zero. Each
    ''' 16-bit value goes high byte first. Where a visible user control exists, it takes precedence
    ''' over the stored device value.
    ''' </summary>
    Private Sub SendDeviceSettings(ByVal bytCmd As Byte)

        'byte array erstellen
        Dim abytData(52) As Byte
        Dim abytHelp(3) As Byte
        Dim abytDataHelp(1) As Byte

        abytData(0) = mclsM07HTMSData.DeviceNumber
        abytData(1) = bytCmd
        'Seriennummer
        abytHelp = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        abytData(2) = abytHelp(3)
        abytData(3) = abytHelp(2)
        abytData(4) = abytHelp(1)
        abytData(5) = abytHelp(0)

        Try
            With mclsM07HTMSData

                'Fan-Soll Voltage
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetUFanSetPointHigh))

                ' GetBytes gives the low byte at index 0, so index 1 goes first. For example, 9000
                ' (0x2328) becomes 23 28.
                abytData(6) = abytDataHelp(1)
                abytData(7) = abytDataHelp(0)
                'Fan-Ist Voltage ist im Device
                'beginnende Verschmutzung Voltage
                'Fan high and low wegen SENS2 !
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetUFanSetPointLow))
                abytData(8) = abytDataHelp(1)
                abytData(9) = abytDataHelp(0)

                'Fan on time
                abytData(10) = .GetFanOnTime
                'Fan off time
                abytData(11) = .GetFanOffTime
                'Flow
                Dim uwTemp As UShort
                ' CByte raises an error above 255. The Catch then swallows it, and no frame is
                ' sent.
                If (numAirflowThresholdUser.Visible = True) Then
                    abytData(12) = CByte(numAirflowThresholdUser.Value)
                Else
                    abytData(12) = .GetStaticFlowDevSetPoint
                End If
                'FaultDelay
                If numFaultDelayMinutesUser.Visible And numFaultDelaySecondsUser.Visible Then
                    ' Minutes and seconds combine into seconds. For example, 2 min 30 s gives 150
                    ' (0x0096), sent as 00 96.
                    uwTemp = System.Convert.ToUInt16(numFaultDelayMinutesUser.Value * 60 + numFaultDelaySecondsUser.Value)
                Else
                    uwTemp = CUShort(.GetFailureDelaySetPoint)
                End If
                abytDataHelp = BitConverter.GetBytes(uwTemp)

                abytData(13) = abytDataHelp(1)
                abytData(14) = abytDataHelp(0)

                'Altitude
                abytDataHelp = BitConverter.GetBytes(CShort(.GetAltitude))
                ' Altitude is sent as a signed 16-bit value. For example, -100 becomes FF 9C.
                abytData(15) = abytDataHelp(1)
                abytData(16) = abytDataHelp(0)
                'Air Pressure
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetAirPressureSetPoint))
                abytData(17) = abytDataHelp(1)
                abytData(18) = abytDataHelp(0)
                Dim numSens As Single
                'Sensitivity
                If numSensitivityUser.Visible Then
                    numSens = CSng(numSensitivityUser.Value)
                    If MnuImperialToolStripMenuItem.Checked Then
                        ' Sensitivity is sent in thousandths. For example, 0.5 gives 500 (0x01F4),
                        ' sent as 01 F4. With Imperial checked, the value is first passed through
                        ' ObsConverter.
                        uwTemp = CUShort(mclsCR.ObsConverter(numSens, True) * 1000)
                    Else
                        uwTemp = CUShort(numSens * 1000)
                    End If
                ElseIf (Single.IsNaN(.GetSmokeValue10SetPoint) Or Single.IsInfinity(mclsM07HTMSData.GetSmokeValue10SetPoint)) Then
                    ' A NaN or infinite set point cannot be converted, so the stored minimum is
                    ' sent instead.
                    uwTemp = CUShort(.GetSmokeValue10Min)
                Else
                    uwTemp = CUShort(.GetSmokeValue10SetPoint)
                End If
                abytDataHelp = BitConverter.GetBytes(uwTemp)
                abytData(19) = abytDataHelp(1)
                abytData(20) = abytDataHelp(0)
                'Alarm Delay
                If numAlarmDelayUser.Visible Then
                    abytData(21) = CByte(numAlarmDelayUser.Value)
                Else
                    abytData(21) = .GetAlarmDelaySetPoint
                End If
                'Main Alarm Threshold
                abytData(22) = mclsM07HTMSData.GetMainAlarmThreshold
                'Pre Alarm Threshold
                If numAlarmPreLevelUser.Visible Then
                    abytData(23) = CByte(numAlarmPreLevelUser.Value)
                Else
                    abytData(23) = .GetPreAlarmThreshold
                End If
                'Algo.Gradient 1
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetAlgoGradient1))
                abytData(24) = abytDataHelp(1)
                abytData(25) = abytDataHelp(0)
                'Algo.Gradient 2
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetAlgoGradient2))
                abytData(26) = abytDataHelp(1)
                abytData(27) = abytDataHelp(0)
                'Algo.Filter factor 1
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetAlgoFilterFactor1))
                abytData(28) = abytDataHelp(1)
                abytData(29) = abytDataHelp(0)
                'Algo.Filter factor 2
                abytDataHelp = BitConverter.GetBytes(CUShort(.GetAlgoFilterFactor2))
                abytData(30) = abytDataHelp(1)
                abytData(31) = abytDataHelp(0)
                'Levels
                Dim bytTemp As Byte = &H0
                'Control Byte 1
                'Byte 2 Fault ident ON
                If chkRoomIdentUser.Checked Then bytTemp = bytTemp Or &H1
                'Byte 1 Logic Sensor
                If chkLogicSensUser.Checked Then bytTemp = bytTemp Or &H2
                'Byte 3 Fault Latch
                If chkFaultLatchUser.Checked Then bytTemp = bytTemp Or &H4
                'Byte 4 Fan Power Saving
                If .GetFanPowerSavingIsOn = 1 Then bytTemp = bytTemp Or &H8
                'Byte 5 Flow on
                If .GetFlowIsOn = 1 Then bytTemp = bytTemp Or &H10
                'Byte 6 Dynamic Air Flow
                If chkDynamicAirflowUser.Checked Then bytTemp = bytTemp Or &H20
                'Byte 7 Main ALarm Room Ident
                If chkMainAlarmRoomIdentUser.Checked Then bytTemp = bytTemp Or &H40
                'Save
                abytData(32) = bytTemp

                ' The frame is sent before the validation timer starts. An exception anywhere
                ' above skips both the send and the timer.
                RaiseEvent evMakeDataTX(abytData, True)

                'Enable write validation
                tmrValidateDeviceSettings.Enabled = True

            End With

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds a 12-byte frame with fan voltage, altitude and air pressure, each high byte first. A
    ''' visible user control takes precedence over the stored value.
    ''' </summary>
    Private Sub SendAirflowSettings(ByVal bytCmd As Byte)

        'byte array erstellen
        Dim abytData(11) As Byte
        Dim abytHelp(3) As Byte
        Dim abytDataHelp(1) As Byte

        abytData(0) = mclsM07HTMSData.DeviceNumber
        abytData(1) = bytCmd
        'Seriennummer
        abytHelp = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        abytData(2) = abytHelp(3)
        abytData(3) = abytHelp(2)
        abytData(4) = abytHelp(1)
        abytData(5) = abytHelp(0)

        Try

            With mclsM07HTMSData
                'Fan-Soll Voltage
                Dim uwVolt As UShort
                Dim sHgt As Short
                If (numFanVoltageUser.Visible = True) Then
                    ' The control holds volts, and the frame carries millivolts. For example, 9.5
                    ' V gives 9500 (0x251C), sent as 25 1C.
                    uwVolt = numFanVoltageUser.Value * 1000
                ElseIf (Single.IsNaN(.GetUFanSetPointHigh) Or _
                        Single.IsInfinity(.GetUFanSetPointHigh)) Then
                    ' The standard 9000 mV replaces a set point that CUShort cannot convert.
                    uwVolt = STD_FAN_VOLTAGE
                Else
                    uwVolt = CUShort(.GetUFanSetPointHigh)
                End If
                abytDataHelp = BitConverter.GetBytes(uwVolt)

                abytData(6) = abytDataHelp(1)
                abytData(7) = abytDataHelp(0)

                If (numGeoHeightUser.Visible = True) Then
                    ' The height is sent as a signed Short, in the same byte order as the altitude
                    ' in SendDeviceSettings.
                    sHgt = numGeoHeightUser.Value
                Else
                    sHgt = CShort(.GetAltitude)
                End If
                'Altitude
                abytDataHelp = BitConverter.GetBytes(sHgt)
                abytData(8) = abytDataHelp(1)
                abytData(9) = abytDataHelp(0)

                If (numAirPressureUser.Visible = True) Then
                    ' uwVolt is reused here for the air pressure. For example, 950 (0x03B6) is
                    ' sent as 03 B6.
                    uwVolt = numAirPressureUser.Value
                ElseIf (Single.IsNaN(.GetAirPressureSetPoint) Or _
                        Single.IsInfinity(.GetAirPressureSetPoint)) Then
                    ' The standard 1013 hPa replaces a NaN or infinite set
                    ' point.
                    uwVolt = STD_AIR_PRESSURE
                Else
                    uwVolt = CUShort(.GetAirPressureSetPoint)
                End If
                'Air Pressure
                abytDataHelp = BitConverter.GetBytes(uwVolt)
                abytData(10) = abytDataHelp(1)
                abytData(11) = abytDataHelp(0)

                ' As in SendDeviceSettings, the validation timer only starts after a successful
                ' send.
                RaiseEvent evMakeDataTX(abytData, True)

                'Enable write validation
                tmrValidateAirflowSettings.Enabled = True

            End With
        Catch ex As Exception
        End Try

    End Sub
#End Region

#End Region

End Class
