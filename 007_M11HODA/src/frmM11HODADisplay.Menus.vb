' Partial part of the display form that turns user actions and decoded data into events for the
' host: RX LED flashes, the O2 bargraph scale, automatic saving, help lookup, data logging, report
' text and menu commands. It reads the current device values from mclsM11HODAData and never writes
' them. Help works in two steps: SetHelp stores a keyword per control in HelpProvider1, and the
' click handlers read that keyword back through ShowHelp, so SetHelp must have run first.
' mbLastKnownDTRState links the detector menu items with the COM port menu, and miAutosaveCounter
' persists between AutoSave calls.
Partial Public Class frmM11HODADisplay
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '   RX LED, O2 scale, autosave, help, data log, menu handlers
    '********************************************************************************************************

#Region "RX LED and scale"

    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        ' Because the timer disables itself in its first tick, each flash lasts one interval, and
        ' the LED stays white until the next Led_RX_On or Led_RX_Online.
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub

    ''' <summary>
    ''' Lights the LED (valid telegram) and starts the timer, whose tick turns it off again.
    ''' </summary>
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Yellow for a telegram that did not decode; also off again at the next tick.
    ''' </summary>
    Private Sub Led_RX_Online()
        picLED_RX.BackColor = Color.Yellow
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Labels 10 to 22 Vol% O2, one for each of the thirteen marks of the bargraph.
    ''' </summary>
    Private Sub SetGraph01_Scale_10_22()
        lblGraph01_0.Text = "10"
        lblGraph01_1.Text = "11"
        lblGraph01_2.Text = "12"
        lblGraph01_3.Text = "13"
        lblGraph01_4.Text = "14"
        lblGraph01_5.Text = "15"
        lblGraph01_6.Text = "16"
        lblGraph01_7.Text = "17"
        lblGraph01_8.Text = "18"
        lblGraph01_9.Text = "19"
        lblGraph01_10.Text = "20"
        lblGraph01_11.Text = "21"
        lblGraph01_12.Text = "22"
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Live telegrams only: the counter advances on every call and the last decoded telegram is
    ''' handed to the host without dialog when it reaches 1, so on the first telegram and then once
    ''' every AUTOSAVEINTERVAL telegrams, under save name, serial number and yyyyMMdd.
    ''' </summary>
    Private Sub AutoSave()
        ' A non-empty DiagFileName returns before the counter changes, so showing a file neither
        ' saves nor shifts the save rhythm of live data.
        If DiagFileName <> "" Then Exit Sub

        Try
            miAutosaveCounter = miAutosaveCounter + 1
            ' If DeviceData is Nothing when the counter is 1, that save is skipped and the counter
            ' moves on anyway, so the next attempt comes only after the counter wraps.
            If (miAutosaveCounter = 1) And IsNothing(mclsM11HODAData.DeviceData) = False Then
                With mclsM11HODAData
                    ' The padded formats keep the date part at eight digits, for example device
                    ' save name, "_", serial number, "_", year, two-digit month, two-digit day.
                    ' False asks the host to save without a dialog.
                    RaiseEvent evSaveDiag3File(.DeviceData, .DeviceSaveName & "_" & .SerialNumber & "_" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00"), False)
                End With
            End If
        Catch ex As Exception
        End Try

        ' Outside the Try, so the counter wraps even if raising the save threw. If
        ' AUTOSAVEINTERVAL were 3, the counter would run 1 (save), 2, 3, then reset to 0, and the
        ' fourth call would save again.
        If miAutosaveCounter >= AUTOSAVEINTERVAL Then
            miAutosaveCounter = 0
        End If
    End Sub

#End Region

#Region "Help"

    ''' <summary>
    ''' Gives each indicator its help keyword (the topic numbers the other displays use for the same
    ''' indicators; the O2 and airflow measurement topics are named). Runs from Load, before any
    ''' telegram, so no keyword depends on the device.
    ''' </summary>
    Private Sub SetHelp()
        Dim sKeyword As String

        ' Each keyword is given to the picture and to its label, so clicking either one opens the
        ' same topic.
        sKeyword = "212457739"
        SetHelpProvider(picGauge01, sKeyword)
        SetHelpProvider(lblAirFlow01, sKeyword)

        sKeyword = "873810443"
        SetHelpProvider(picDIL_0, sKeyword)
        SetHelpProvider(picDIL_1, sKeyword)
        SetHelpProvider(picDIL_2, sKeyword)
        SetHelpProvider(picDIL_3, sKeyword)

        sKeyword = "877244427"
        SetHelpProvider(picErrProgramFault, sKeyword)
        SetHelpProvider(lblErrProgramFault, sKeyword)
        sKeyword = "o2_measurement"
        SetHelpProvider(picErrO2Measurement, sKeyword)
        SetHelpProvider(lblErrO2Measurement, sKeyword)
        sKeyword = "o2_measurement_defect"
        SetHelpProvider(picErrO2measurementDamaged, sKeyword)
        SetHelpProvider(lblErrO2measurementDamaged, sKeyword)
        sKeyword = "877281547"
        SetHelpProvider(picErrAirflowTooLarge, sKeyword)
        SetHelpProvider(lblErrAirflowTooLarge, sKeyword)
        sKeyword = "877279627"
        SetHelpProvider(picErrAirflowTooSmall, sKeyword)
        SetHelpProvider(lblErrAirflowTooSmall, sKeyword)
        sKeyword = "877274891"
        SetHelpProvider(picErrAirflowLimit, sKeyword)
        SetHelpProvider(lblErrAirflowLimit, sKeyword)
        sKeyword = "airflow_measurement_defect"
        SetHelpProvider(picErrAirflowMeasurementDamaged, sKeyword)
        SetHelpProvider(lblErrAirflowMeasurementDamaged, sKeyword)
        sKeyword = "877264011"
        SetHelpProvider(picErrAirPressure, sKeyword)
        SetHelpProvider(lblErrAirPressure, sKeyword)

        'help menu
        SetHelpProvider(picHelpMnu, "index")
    End Sub

    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String)
        Try
            ' DirectCast throws for anything that is not a Control, and the empty Catch then
            ' leaves that object without help and without a help cursor.
            HelpProvider1.SetHelpKeyword(DirectCast(objObject, Control), sHelpKeyword)

            If TypeOf objObject Is PictureBox Then
                ' A picture's popup help string is its control name, and a label's is its text as
                ' it stands at this call; later changes to the label text do not update the help
                ' string.
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), DirectCast(objObject, PictureBox).Name)
                DirectCast(objObject, PictureBox).Cursor = Cursors.Help
            ElseIf TypeOf objObject Is Label Then
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), DirectCast(objObject, Label).Text)
                DirectCast(objObject, Label).Cursor = Cursors.Help
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' The keyword is read back from HelpProvider1 at click time, with the current language.
    Private Sub ShowHelp(ByVal objObject As Object)
        ' The device number and language are read at click time, while the keyword is the one
        ' SetHelpProvider stored for this control.
        RaiseEvent evShowHelp(mclsM11HODAData.DeviceNumber, DiagLanguageId, HelpProvider1.GetHelpKeyword(DirectCast(objObject, Control)))
    End Sub

    ''' <summary>
    ''' Each indicator and each error picture or label shares the single ShowHelp path, whose topic
    ''' comes from its stored keyword.
    ''' </summary>
    Private Sub picGauge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGauge01.Click, lblAirFlow01.Click, picDIL_0.Click, picDIL_1.Click, picDIL_2.Click, picDIL_3.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrProgramFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picErrProgramFault.Click, lblErrProgramFault.Click, picErrO2Measurement.Click, lblErrO2Measurement.Click, picErrO2measurementDamaged.Click, lblErrO2measurementDamaged.Click, picErrAirflowTooLarge.Click, lblErrAirflowTooLarge.Click, picErrAirflowTooSmall.Click, lblErrAirflowTooSmall.Click, picErrAirflowLimit.Click, lblErrAirflowLimit.Click, picErrAirflowMeasurementDamaged.Click, lblErrAirflowMeasurementDamaged.Click, picErrAirPressure.Click, lblErrAirPressure.Click
        ShowHelp(sender)
    End Sub

    ' The menu item is no Control: it borrows picHelpMnu, whose keyword opens the index page.
    Private Sub MnuHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ShowHelp(picHelpMnu)
    End Sub

#End Region

#Region "Data log"

    ''' <summary>
    ''' Hands the shown values to the logger: one name and one value per row (flags as 0/1); the
    ''' airflow rows only for the non-point detector, as on the display.
    ''' </summary>
    Private Sub DataLog()
        ' The two lists are filled in lockstep, so entry i of the names belongs to entry i of the
        ' values. Adding a row to only one list would misalign every later pair.
        Dim sDescription As New List(Of String)
        Dim sData As New List(Of String)

        With mclsM11HODAData
            sDescription.Add(fraO2Level.Text & " [" & GetLanguageTableLabelText(LABELPREFIX & CStr(36)) & "]")
            ' O2Value is held in hundredths, so for example 2095 is logged as "20.95".
            sData.Add(Format(.O2Value / 100, "#0.00"))
            sDescription.Add(fraAirFlow.Text & " [°C]")
            ' The log always takes the stored Celsius value with a °C unit, whichever temperature
            ' unit the menu shows.
            sData.Add(Format(.Temperature, "#0.0"))
            If Not .IsPointDetector Then
                sDescription.Add(fraAirFlow01.Text & " [%]")
                sData.Add(Format(.AirFlowPercent, "#0"))
                ' The relay reads 0 while it signals a fault.
                sDescription.Add(lblRelayFault.Text & " [0/1]")
                sData.Add(IIf(.Relay = 0, "1", "0"))
            End If
            sDescription.Add(lblLEDFault.Text & " [0/1]")
            sData.Add(IIf(.LEDFault <> 0, "1", "0"))
            sDescription.Add(lblErrProgramFault.Text & " [0/1]")
            sData.Add(IIf(.ErrProgramFault, "1", "0"))
            sDescription.Add(lblErrO2Measurement.Text & " [0/1]")
            sData.Add(IIf(.ErrO2Measurement, "1", "0"))
            sDescription.Add(lblErrO2measurementDamaged.Text & " [0/1]")
            sData.Add(IIf(.ErrO2measurementDamaged, "1", "0"))
            If Not .IsPointDetector Then
                sDescription.Add(lblErrAirflowTooLarge.Text & " [0/1]")
                sData.Add(IIf(.ErrAirflowTooLarge, "1", "0"))
                sDescription.Add(lblErrAirflowTooSmall.Text & " [0/1]")
                sData.Add(IIf(.ErrAirflowTooSmall, "1", "0"))
                sDescription.Add(lblErrAirflowLimit.Text & " [0/1]")
                sData.Add(IIf(.ErrAirflowLimit, "1", "0"))
                sDescription.Add(lblErrAirflowMeasurementDamaged.Text & " [0/1]")
                sData.Add(IIf(.ErrAirflowMeasurementDamaged, "1", "0"))
                sDescription.Add(lblErrAirPressure.Text & " [0/1]")
                sData.Add(IIf(.ErrAirPressure, "1", "0"))
            End If

            ' Arguments, in evLogData order: empty path, file name base, interval, names, values,
            ' device name, serial number.
            RaiseEvent evLogData("", .DeviceSaveName, 5, sDescription.ToArray, sData.ToArray, .DeviceName, .SerialNumber)
        End With
    End Sub

#End Region

#Region "Menus and buttons"

    Private Sub MnuCreateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click
        Dim sTXT As New List(Of String)
        Dim sSYM(,) As String

        Dim objComment As New frmReportComment
        objComment.Text = msLang_frmReportCommentHeadline
        ' Only OK builds a report. Cancel, like a build that throws into the empty Catch, shows
        ' nothing, and the dialog is disposed in both cases.
        If objComment.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                With mclsM11HODAData
                    ' An empty comment box adds no line.
                    If objComment.txtComment1.Text <> "" Then sTXT.Add(objComment.txtComment1.Text)
                    If objComment.txtComment2.Text <> "" Then sTXT.Add(objComment.txtComment2.Text)

                    sTXT.Add(LIN)
                    ' Sections follow the form's tab pages, and rows are copied from the shown
                    ' label texts. Point detectors get the same reduced set of airflow rows here
                    ' as in DataLog.
                    sTXT.Add(.DeviceName & F_BOLD)
                    sTXT.Add(EMP)
                    sTXT.Add(lblSerialDeviceD.Text & TAB & lblSerialDevice.Text)
                    sTXT.Add(EMP)
                    sTXT.Add(msLang_PrintDate & TAB & CStr(Now))
                    sTXT.Add(fraStatus.Text & TAB & CStr(.DeviceTimeStamp))
                    sTXT.Add(LIN)
                    sTXT.Add(EMP)

                    sTXT.Add(TabPage1.Text & F_BOLD)
                    sTXT.Add(EMP)
                    sTXT.Add(fraO2Level.Text & TAB & lblO2Level.Text)
                    sTXT.Add(lblO2RangeD.Text & TAB & lblO2Range.Text)
                    ' Sensor LEDs: "X" marks a lit LED.
                    sTXT.Add(lblO2MeasureOff.Text & TAB & IIf(.LEDO2Measuring = 0, ON_, OFF))
                    sTXT.Add(lblLEDNormalOperation.Text & TAB & IIf(.NormalOperation = 1, ON_, OFF))
                    ' While heating up, the shown heating time follows the mark, separated by BLK.
                    sTXT.Add(lblHeatingUp.Text & TAB & IIf(.HeatingUp = 1, ON_ & BLK & lblHeatingUpTime.Text, OFF))
                    If Not .IsPointDetector Then
                        sTXT.Add(fraAirFlow01.Text & TAB & lblAirFlow01.Text)
                    End If
                    sTXT.Add(fraAirFlow.Text & TAB & lblTemperature.Text)
                    sTXT.Add(EMP)
                    If Not .IsPointDetector Then
                        ' The fault relay is marked "X" when it has dropped (Relay 0).
                        sTXT.Add(lblRelayFault.Text & TAB & IIf(.Relay = 0, ON_, OFF))
                        sTXT.Add(EMP)
                    End If

                    sTXT.Add(TabPage2.Text & F_BOLD)
                    sTXT.Add(EMP)
                    sTXT.Add(lblErrActLegend.Text & TAB & lblErrSavLegend.Text)
                    sTXT.Add(GetErrorMessage4Report(.ErrProgramFault, .ErrProgramFaultSaved, lblErrProgramFault.Text))
                    sTXT.Add(GetErrorMessage4Report(.ErrO2Measurement, .ErrO2MeasurementSaved, lblErrO2Measurement.Text))
                    sTXT.Add(GetErrorMessage4Report(.ErrO2measurementDamaged, .ErrO2measurementDamagedSaved, lblErrO2measurementDamaged.Text))
                    If Not .IsPointDetector Then
                        sTXT.Add(GetErrorMessage4Report(.ErrAirflowTooLarge, .ErrAirflowTooLargeSaved, lblErrAirflowTooLarge.Text))
                        sTXT.Add(GetErrorMessage4Report(.ErrAirflowTooSmall, .ErrAirflowTooSmallSaved, lblErrAirflowTooSmall.Text))
                        sTXT.Add(GetErrorMessage4Report(.ErrAirflowLimit, .ErrAirflowLimitSaved, lblErrAirflowLimit.Text))
                        sTXT.Add(GetErrorMessage4Report(.ErrAirflowMeasurementDamaged, .ErrAirflowMeasurementDamagedSaved, lblErrAirflowMeasurementDamaged.Text))
                        sTXT.Add(GetErrorMessage4Report(.ErrAirPressure, .ErrAirPressureSaved, lblErrAirPressure.Text))
                    End If
                    sTXT.Add(EMP)

                    sTXT.Add(TabPage3.Text & F_BOLD)
                    sTXT.Add(EMP)
                    If Not .IsPointDetector Then
                        sTXT.Add(lblAirflowThresholdD.Text & TAB & lblAirflowThreshold.Text)
                        sTXT.Add(lblFaultDelayD.Text & TAB & lblFaultDelay.Text)
                    End If
                    ' The four switches are joined by BLK in order 0 to 3; for example, only
                    ' DIL(0) set gives ON_ BLK OFF BLK OFF BLK OFF.
                    sTXT.Add("DIL 0-3" & TAB & IIf(.DIL(0), ON_, OFF) & BLK & IIf(.DIL(1), ON_, OFF) & BLK & IIf(.DIL(2), ON_, OFF) & BLK & IIf(.DIL(3), ON_, OFF))
                    sTXT.Add(lblSoftwareD.Text & TAB & lblSoftware.Text)
                    sTXT.Add(EMP)
                    sTXT.Add(LIN)

                    ' A one-row table that pairs the text in column 0 with the format code in
                    ' column 1; it is passed on as the report's format keyword list.
                    ReDim sSYM(0, 1)
                    sSYM(0, 0) = "OXY·SENS"
                    sSYM(0, 1) = F_ITAL

                    RaiseEvent evShowRtxReport(MnuReportToolStripMenuItem.Text, .DeviceSaveName, sTXT.ToArray, sSYM)
                End With
            Catch ex As Exception
            End Try
        End If
        objComment.Dispose()
    End Sub

    ''' <summary>
    ''' Columns active, saved, text. Example: active only gives "X", tab, "-", tab, text.
    ''' </summary>
    Private Function GetErrorMessage4Report(ByVal bErrActually As Boolean, ByVal bErrSaved As Boolean, ByVal sErrText As String) As String
        Return IIf(bErrActually, ON_, OFF) & TAB & IIf(bErrSaved, ON_, OFF) & TAB & sErrText
    End Function

    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click
        ' The check marks are synchronised from the stored DTR state before the host opens its
        ' port dialog, so exactly one detector is shown as chosen.
        MnuDetector1ToolStripMenuItem.Enabled = True
        MnuDetector2ToolStripMenuItem.Enabled = True
        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState

        RaiseEvent evCOMPort()
    End Sub

    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click
        ' Codes of the languages this display has no texts for (as in M01HTPS); unset slots are 0.
        Dim obytLanguage(16) As Byte

        ' Slots 0 to 3 and 13 are not set and stay 0.
        obytLanguage(4) = 6
        obytLanguage(5) = 7
        obytLanguage(6) = 8
        obytLanguage(7) = 9
        obytLanguage(8) = 10
        obytLanguage(9) = 11
        obytLanguage(10) = 12
        obytLanguage(11) = 13
        obytLanguage(12) = 14
        obytLanguage(14) = 16
        obytLanguage(15) = 17
        obytLanguage(16) = 18

        RaiseEvent evLanguage(obytLanguage)
    End Sub

    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False
        ' 0 selects Celsius and 1 Fahrenheit for the host. The label is refreshed at once from the
        ' stored value instead of waiting for the next telegram.
        RaiseEvent evSetTemperature(0)
        lblTemperature.Text = Format$(mclsM11HODAData.Temperature, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(17))
    End Sub

    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True
        RaiseEvent evSetTemperature(1)
        ' Temperature is kept in Celsius and converted only for display.
        lblTemperature.Text = mclsCR.Celsius2Fahrenheit(mclsM11HODAData.Temperature, 1) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(18))
    End Sub

    Private Sub MnuDetector1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDetector1ToolStripMenuItem.Click
        ' Detector I is DTR on, detector II DTR off; the state is kept for the COM port menu.
        mbLastKnownDTRState = True
        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState
        RaiseEvent evSetDTRState(True)
    End Sub

    Private Sub MnuDetector2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDetector2ToolStripMenuItem.Click
        mbLastKnownDTRState = False
        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState
        RaiseEvent evSetDTRState(False)
    End Sub

    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        Dim sV As String = Me.ProductVersion

        ' The last part of the version is dropped ("1.2.3.4" gives "1.2.3"); without a dot the
        ' full version stays.
        Try
            ' Without a dot, LastIndexOf returns -1 and Substring throws. The empty Catch then
            ' leaves sV unchanged.
            sV = sV.Substring(0, sV.LastIndexOf("."))
        Catch ex As Exception
        End Try

        RaiseEvent evShowInfo(mclsM11HODAData.DeviceName, "V" & sV)
    End Sub

    Private Sub MnuLoggerShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoggerShowToolStripMenuItem.Click
        RaiseEvent evShowLogger()
    End Sub

    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click
        ' Two bytes: the device number and command 2 (reset messages), sent without CRC.
        Dim obytTX(1) As Byte

        ' This is the only command this part sends. Host code that builds frames must therefore
        ' accept a frame without CRC.
        obytTX(0) = mclsM11HODAData.DeviceNumber
        obytTX(1) = 2

        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub

#End Region

End Class
