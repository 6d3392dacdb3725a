' Code-behind for the device display form: it localises the menus and stores translated words,
' then turns each incoming device frame into on-screen values. DataIn is the entry point for a
' frame. It takes the device name from byte 2 and parameter 6, applies the configuration strings,
' sets the unit and temperature menu checks, has the shared data object decode the bytes, and then
' calls ShowDeviceData. ShowDeviceData reads those menu checks and the translated words stored by
' ParamIn, so ParamIn must run before the first frame. GetLanguageTableLabelText serves every
' localised text.
Partial Public Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

    ''' =======================================================================
    ''' <summary>
    ''' load language dependent labels
    ''' </summary>
    ''' <param name="objParamDataSet">dataset</param>
    ''' =======================================================================
    Friend Sub ParamIn(ByVal objParamDataSet As DataSet)
        ' The dataset must be stored in DiagDataSet before any label is read, because
        ' GetLanguageTableLabelText searches DiagDataSet. Any exception is swallowed, so the
        ' labels after the failing step keep their previous text.
        Try
            ' get incomming language file
            DiagDataSet = objParamDataSet

            ' labels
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
            MnuUnitsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 61)
            MnuMetricToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 62)
            MnuImperialToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 63)
            MnuHelpToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 8)
            MnuInfoToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 9)

            ' These words are kept in fields instead of being written to controls, because
            ' ShowDeviceData adds them to texts it builds for each frame.
            msLang_On = GetLanguageTableLabelText(LABELPREFIX & 59)
            msLang_Off = GetLanguageTableLabelText(LABELPREFIX & 60)
            msLang_PrintDate = GetLanguageTableLabelText(LABELPREFIX & 31)
            msLang_frmReportCommentHeadline = GetLanguageTableLabelText(LABELPREFIX & 26)

            Dim tmp As String
            Dim reLang As String
            ' The words for minutes and seconds go through ClearDescription before they are
            ' stored. The fault delay and alarm delay texts in ShowDeviceData use them, as in "1
            ' <minutes> 30 <seconds>".
            tmp = GetLanguageTableLabelText(LABELPREFIX & 71)
            reLang = mclsCR.ClearDescription(tmp)
            msLang_Minutes = reLang

            tmp = GetLanguageTableLabelText(LABELPREFIX & 22)
            reLang = mclsCR.ClearDescription(tmp)
            msLang_Seconds = reLang

        Catch ex As Exception

        End Try

    End Sub

    ''' ========================================================
    ''' <summary>
    ''' liefert den label text aus der sprachdatei 
    ''' </summary>
    ''' <returns>label text</returns>
    ''' =======================================================================
    Private Function GetLanguageTableLabelText(ByVal sLabelName As String) As String
        ' "n.a." is returned when there is no table, the table has fewer than two columns, it has
        ' no rows, no key matches, or the search throws. This includes the case where DiagDataSet
        ' is Nothing.
        Dim sLabellString As String = "n.a."

        Try
            If DiagDataSet.Tables.Count < 1 Then
                Return sLabellString
            End If

            If DiagDataSet.Tables(0).Columns.Count < 2 Then
                Return sLabellString
            End If

            If DiagDataSet.Tables(0).Rows.Count < 1 Then
                Return sLabellString
            End If

            Dim i As Integer
            ' Linear search of table 0: column 0 holds the key and column 1 the text. Callers
            ' build the key as LABELPREFIX followed by a number, so a request for 17 looks for
            ' LABELPREFIX & "17". The first matching row wins, so a duplicate key later in the
            ' table is never returned.
            For i = 0 To DiagDataSet.Tables(0).Rows.Count - 1
                If sLabelName = DiagDataSet.Tables(0).Rows(i).Item(0) Then
                    sLabellString = DiagDataSet.Tables(0).Rows(i).Item(1)
                    Exit For
                End If
            Next i

        Catch ex As Exception

        End Try

        ' An exception raised after a match was assigned still returns that match, because the
        ' Catch does not reset the value.
        Return sLabellString
    End Function


    ''' ========================================================
    ''' <summary>
    ''' incoming data and config data
    ''' </summary>
    ''' <param name="aData">incoming data</param>
    ''' <param name="asParam">incoming config data</param>
    ''' <param name="bAllowTX">tx allowed</param>
    ''' <remarks>
    ''' 1: DiagFileName
    ''' 2: DiagLanguageId    default is 0
    ''' 3: DiagTemperature   default is 0
    ''' 4: DiagUnits         default is 0
    ''' 5: Logger menu       default is false
    ''' 6: Logger menu state default is false
    ''' 7: Serial device
    ''' </remarks>
    ''' =======================================================================
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)
        ' reData is another reference to the shared mclsM01HTPSData object, so the names set here
        ' and the values decoded below are what ShowDeviceData and the Catch read later.
        Try
            Dim iDeviceId As Integer
            Dim reData As clsM01HTPSData
            reData = mclsM01HTPSData

            ' device name according to device id and serial device
            iDeviceId = aData(2)
            ' asParam(6) is read before any bounds check, so asParam must hold at least seven
            ' entries; otherwise control jumps to the Catch. Value 1, value 2 and any other value
            ' each select a different set of model names. Within each set, byte 2 of the frame
            ' picks the name: id 1 and id 26 each have a display name and a save name, and any
            ' other id gives "Unknown".
            If asParam(6) = 1 Then
                Select Case iDeviceId
                    Case 1
                        reData.DeviceName = "FCS-320-TP"
                        reData.DeviceSaveName = "FCS-320-TP"
                    Case 26
                        reData.DeviceName = "FCS-320-TF"
                        reData.DeviceSaveName = "FCS-320-TF"
                    Case Else
                        reData.DeviceName = "Unknown"
                        reData.DeviceSaveName = "Unknown"
                End Select
            ElseIf asParam(6) = 2 Then
                ' Only the value-2 branch changes the form icon. The other branches leave whatever
                ' icon the form already has.
                Me.Icon = My.Resources.IconLupe_PA
                Select Case iDeviceId
                    Case 1
                        reData.DeviceName = "VENTUM PRO"
                        reData.DeviceSaveName = "VentumPro"
                    Case 26
                        reData.DeviceName = "VENTUM PRO LITE"
                        reData.DeviceSaveName = "VentumProLite"
                    Case Else
                        reData.DeviceName = "Unknown"
                        reData.DeviceSaveName = "Unknown"
                End Select
            Else
                iDeviceId = aData(2)
                Select Case iDeviceId
                    Case 1
                        reData.DeviceName = "TITANUS PRO·SENS"
                        reData.DeviceSaveName = "ProSens"
                    Case 26
                        reData.DeviceName = "TITANUS FUSION"
                        reData.DeviceSaveName = "Fusion"
                    Case Else
                        reData.DeviceName = "Unknown"
                        reData.DeviceSaveName = "Unknown"
                End Select
            End If

            ' diag file name
            If asParam.GetUpperBound(0) >= 0 Then
                ' Each configuration entry is applied only if the array is long enough to hold it.
                ' A missing entry leaves the field at its previous value, not at the default
                ' listed in the remarks.
                DiagFileName = asParam(0)
            End If

            ' diag language id
            If asParam.GetUpperBound(0) >= 1 Then
                DiagLanguageId = asParam(1)
            End If

            ' diag temperature
            If asParam.GetUpperBound(0) >= 2 Then
                DiagTemperature = asParam(2)
            End If

            ' diag units
            If asParam.GetUpperBound(0) >= 3 Then
                DiagUnits = asParam(3)
            End If

            ' shall logger menu be there
            If asParam.GetUpperBound(0) >= 4 Then
                ' CByte throws for text that is not a number from 0 to 255, and the Catch then
                ' skips the rest of this frame. Only the value 1 shows the logger menu.
                If CByte(asParam(4)) = 1 Then
                    MnuLoggerToolStripMenuItem.Visible = True
                Else
                    MnuLoggerToolStripMenuItem.Visible = False
                End If
            Else
                MnuLoggerToolStripMenuItem.Visible = False
            End If

            ' logger dsa window open
            If asParam.GetUpperBound(0) >= 5 Then
                ' This must come after the menu visibility step. The logger counts as open only
                ' when parameter 5 is 1 and the menu was just made visible; for example,
                ' parameters 4 = 0 and 5 = 1 give closed.
                If CByte(asParam(5)) = 1 And MnuLoggerToolStripMenuItem.Visible = True Then
                    mbLoggerWindowsIsOpen = True
                Else
                    mbLoggerWindowsIsOpen = False
                End If
            Else
                mbLoggerWindowsIsOpen = False
            End If

            ' we have file data
            If DiagFileName <> "" Then
                ' no device port
                MnuDetector1ToolStripMenuItem.Enabled = False
                MnuDetector2ToolStripMenuItem.Enabled = False

                ' A non-empty DiagFileName means the data came from a file, so both detector port
                ' items are disabled and unchecked.
                MnuDetector1ToolStripMenuItem.Checked = False
                MnuDetector2ToolStripMenuItem.Checked = False
            Else
                ' we have device data
                ' device ports
                MnuDetector1ToolStripMenuItem.Enabled = True
                MnuDetector2ToolStripMenuItem.Enabled = True

                ' For live data, the two detector items mirror the last known DTR state, so
                ' exactly one of them is checked.
                MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
                MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState
            End If

            ' temperature
            If DiagTemperature = 1 Then
                ' A temperature setting of 1 selects Fahrenheit and any other value selects
                ' Celsius. ShowDeviceData reads these check marks instead of DiagTemperature, so
                ' they must be set before the data is shown.
                MnuCelsiusToolStripMenuItem.Checked = False
                MnuFahrenheitToolStripMenuItem.Checked = True
            Else
                MnuCelsiusToolStripMenuItem.Checked = True
                MnuFahrenheitToolStripMenuItem.Checked = False
            End If

            ' units
            If DiagUnits = 2 Then
                ' A units setting of 2 selects imperial and anything else selects metric.
                ' ShowDeviceData reads the imperial check mark when it formats the smoke level and
                ' sensitivity.
                MnuMetricToolStripMenuItem.Checked = False
                MnuImperialToolStripMenuItem.Checked = True
            Else
                MnuMetricToolStripMenuItem.Checked = True
                MnuImperialToolStripMenuItem.Checked = False
            End If

            ' decode data
            If reData.DataDecoder(aData) <> 0 Then
                ' A non-zero result from DataDecoder counts as a failed decode. The tabs are
                ' hidden, the receive LED shows the invalid state, and the title shows only the
                ' device name. ShowDeviceData is skipped, so the controls keep the last good
                ' frame.
                TabControl1.Visible = False
                lblLED_RX1.Text = msLang_ReceiveInvalid
                Led_RX_Online()
                Me.Text = reData.DeviceName
            Else
                ' After a successful decode, the tabs become visible again and every control is
                ' refreshed from the decoded object.
                TabControl1.Visible = True
                lblLED_RX1.Text = msLang_Receive
                Led_RX_On()
                ' write incomming data to gui 
                ShowDeviceData(aData)
            End If

            ' save data
            AutoSave()

            ' set form icon according to device number
            If giDeviceNumber <> reData.DeviceNumber Then
                ' AutoSave runs after both a good and a failed decode. SetHelp runs only when the
                ' decoded device number differs from the stored global, so a run of frames from
                ' the same device calls it once.
                giDeviceNumber = reData.DeviceNumber
                SetHelp(asParam)
            End If

            ' This clears only the local reference; the shared mclsM01HTPSData object and its
            ' decoded values stay in place.
            reData = Nothing
        Catch ex As Exception
            ' On any exception, the title falls back to the device name held by the shared object.
            ' That may be the name set earlier in this call or one left from a previous frame.
            Me.Text = mclsM01HTPSData.DeviceName

        End Try
    End Sub


    ''' ========================================================
    ''' <summary>
    ''' display data
    ''' </summary>
    ''' <param name="adata">data</param>
    ''' =======================================================================
    Private Sub ShowDeviceData(ByRef adata() As Byte)
        ' Every control is written from the object that DataIn has just decoded. Exceptions are
        ' swallowed, so a failure part way through leaves some controls showing the new frame and
        ' the rest showing the old one.
        Dim sFaultDelayText As String
        Dim iMinutes As Integer
        Dim iSeconds As Integer

        Try
            Dim reP62 As clsM01HTPSData
            reP62 = mclsM01HTPSData

            ' no data
            reP62.DeviceType = ""
            ' DeviceType is cleared, so the title carries only the name, the timestamp from
            ' GetArrayTimeStamp, and the serial number. For file data, the file name is added in
            ' brackets.
            reP62.DeviceTimeStamp = GetArrayTimeStamp(adata)

            ' device name & serial number
            Me.Text = reP62.DeviceName & " " _
                            & reP62.DeviceType & "   [" _
                            & reP62.DeviceTimeStamp.ToString & "]" _
                            & "   " & CStr(reP62.SerialNumber)
            If DiagFileName <> "" Then
                Me.Text = Me.Text & "   [" & DiagFileName & "]"
            End If
            lblSerialDevice.Text = CStr(reP62.SerialNumber)

            ' sw version
            Dim sSoftwareVersion As String
            ' Each part is zero-padded to a fixed width. For example, number 12, variant 3 and
            ' version 7 give "0012.03.007".
            sSoftwareVersion = Format(reP62.SoftwareNumber, "#0000") & "."
            sSoftwareVersion = sSoftwareVersion & Format(reP62.SoftwareVariant, "#00") & "."
            sSoftwareVersion = sSoftwareVersion & Format(reP62.SoftwareVersion, "#000")
            lblSoftware.Text = sSoftwareVersion

            ' smoke level enabled
            fraSmokelevel.Visible = reP62.HasSmoke
            If reP62.HasSmoke = True Then
                ' Smokelevel
                If Single.IsNaN(reP62.SmokeLevelBargraph) = False Then
                    ' A valid smoke value is drawn as a 0 to 100 percent bar with blue pointers.
                    mclsGraph01.BargraphPointerLeft = Color.CornflowerBlue
                    mclsGraph01.BargraphPointerRight = Color.DarkBlue
                    mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(reP62.SmokeLevelBargraph, 0, 100)
                    mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
                Else
                    ' For a NaN smoke value, the bar is drawn at 0 with the pointer in the
                    ' background colours, so no pointer shows.
                    mclsGraph01.BargraphPointerLeft = mclsGraph01.BargraphBackcolorLeft
                    mclsGraph01.BargraphPointerRight = mclsGraph01.BargraphBackcolorRight
                    mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(0, 0, 100)
                    mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
                End If

                ' The imperial text comes from ObsConverter with label 50. The metric text shows
                ' three decimals with label 49, for example 0.1234 gives "0.123". NaN shows label
                ' 58 instead of a number.
                If Single.IsNaN(reP62.SmokeLevelPercentMeter) = False Then
                    If MnuImperialToolStripMenuItem.Checked = True Then
                        lblSmokelevel.Text = mclsCR.ObsConverter(reP62.SmokeLevelPercentMeter, False) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
                    Else
                        lblSmokelevel.Text = Format(reP62.SmokeLevelPercentMeter, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
                    End If
                Else
                    lblSmokelevel.Text = GetLanguageTableLabelText(LABELPREFIX & 58)
                End If
            End If

            ' airflow is there
            fraAirFlow01.Visible = reP62.HasAirFlow
            If reP62.HasAirFlow = True Then
                ' graph 1
                If Single.IsNaN(reP62.AirFlowPercent) = False Then
                    ' A valid airflow value sets the gauge pointer to blue. NaN draws the pointer
                    ' at 0 in yellow and gold, and the text shows label 58.
                    mclsGauge01.GaugePointerLeft = Color.CornflowerBlue
                    mclsGauge01.GaugePointerRight = Color.DarkBlue
                    mclsGauge01.Gauge(picGauge01, reP62.AirFlowPercent)
                Else
                    mclsGauge01.GaugePointerLeft = Color.Yellow
                    mclsGauge01.GaugePointerRight = Color.Gold
                    mclsGauge01.Gauge(picGauge01, 0)
                End If

                ' text airflow
                If Single.IsNaN(reP62.AirFlowPercent) = False Then
                    lblAirFlow01.Text = Format(reP62.AirFlowPercent, "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
                Else
                    lblAirFlow01.Text = GetLanguageTableLabelText(LABELPREFIX & 58)
                End If
            End If

            ' detector state
            If reP62.HasSmoke = False Or reP62.HasDetectorState = False Then
                ' The detector state frame and bar need both smoke and detector state support. The
                ' second test repeats the condition, so the bar is not redrawn while the frame is
                ' hidden.
                fraDetectorState01.Visible = False
            Else
                fraDetectorState01.Visible = True
            End If

            ' A valid value is drawn on the bar and shown with no decimals. NaN draws a white
            ' pointer at 0 and shows label 58.
            If reP62.HasSmoke = True And reP62.HasDetectorState = True Then
                ' graph 1
                If Single.IsNaN(reP62.DetectorStatePercentAbsolute) = False Then
                    mclsGraph02.BargraphPointerLeft = Color.CornflowerBlue
                    mclsGraph02.BargraphPointerRight = Color.DarkBlue
                    mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(reP62.DetectorStatePercentAbsolute, 0, 100)
                    mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
                    lblDetectorState01.Text = Format(reP62.DetectorStatePercentAbsolute, "#0") & " " & GetLanguageTableLabelText(LABELPREFIX & 36)
                Else
                    mclsGraph02.BargraphPointerLeft = Color.White
                    mclsGraph02.BargraphPointerRight = Color.WhiteSmoke
                    mclsGraph02.BargraphPercentValue = mclsGraph02.BargraphConvertToPercent(0, 0, 100)
                    mclsGraph02.Bargraph(picGraph02, mclsGraph02.BargraphPercentValue)
                    lblDetectorState01.Text = GetLanguageTableLabelText(LABELPREFIX & 58)
                End If
            End If


            ' temperature format
            If MnuFahrenheitToolStripMenuItem.Checked = True Then
                ' fahrenheit
                lblTemperature.Text = mclsCR.Celsius2Fahrenheit(reP62.Temperature, 1) & " " & GetLanguageTableLabelText(LABELPREFIX & 18)

            Else
                ' celsius
                lblTemperature.Text = Format(reP62.Temperature, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & 17)

            End If


            'Relay 1
            '-----------------------------------------------------------------
            ' 1: relay alarm two
            If reP62.Relay2Alarm = 1 Then
                ' A Relay2Alarm value of 1 shows the alarm relay label in red. The fault label
                ' turns yellow when Relay1Fault is 0, so the fault flag works the other way round
                ' from the alarm flag.
                lblRelayAlarmMain.BackColor = Color.Red
                lblRelayAlarmMain.ForeColor = Color.White
            Else
                lblRelayAlarmMain.BackColor = Color.White
                lblRelayAlarmMain.ForeColor = Color.Black
            End If

            ' 2. relay fault
            If reP62.Relay1Fault = 0 Then
                lblRelayFault.BackColor = Color.Yellow
            Else
                lblRelayFault.BackColor = Color.White
            End If

            'front led's
            ' 1. power        off impossible
            If reP62.LEDPower = 1 Then
                ' The power LED is only set to lime, never cleared, so any other value keeps its
                ' previous colour.
                picLEDPower.BackColor = Color.Lime
            End If

            ' 2. fault
            Select Case reP62.LEDFault
                ' Only the values 0 and 3 change the fault and alarm LEDs. Any other value leaves
                ' the colour from an earlier frame.
                Case 0
                    picLEDFault.BackColor = Color.White

                Case 3
                    ' yellow blinking led
                    picLEDFault.BackColor = Color.Yellow
            End Select

            ' 3. alarm
            Select Case reP62.LEDAlarm
                Case 0
                    picLEDAlarmLevel.BackColor = Color.White

                Case 3
                    ' red led blinking, without flagging of annunciator
                    picLEDAlarmLevel.BackColor = Color.Red

            End Select


            ' program fault
            If reP62.ErrProgramFault = True Then
                ' Every error indicator uses the same three states. An active error shows the
                ' active legend image on yellow. A saved error shows the saved legend image on
                ' white. Neither shows the active image on white. Active wins when both flags are
                ' set.
                picErrProgramFault.Image = picErrActLegend.Image
                picErrProgramFault.BackColor = Color.Yellow
            ElseIf reP62.ErrProgramFaultSaved = True Then
                picErrProgramFault.Image = picErrSavLegend.Image
                picErrProgramFault.BackColor = Color.White
            Else
                picErrProgramFault.Image = picErrActLegend.Image
                picErrProgramFault.BackColor = Color.White
            End If

            ' detector fault
            If reP62.ErrDetectorFault = True Then
                picErrDetectorFault.Image = picErrActLegend.Image
                picErrDetectorFault.BackColor = Color.Yellow
            ElseIf reP62.ErrDetectorFaultSaved = True Then
                picErrDetectorFault.Image = picErrSavLegend.Image
                picErrDetectorFault.BackColor = Color.White
            Else
                picErrDetectorFault.Image = picErrActLegend.Image
                picErrDetectorFault.BackColor = Color.White
            End If

            ' detector dusty
            If reP62.ErrDetectorDusty = True Then
                picErrDetectorDusty.Image = picErrActLegend.Image
                picErrDetectorDusty.BackColor = Color.Yellow
            ElseIf reP62.ErrDetectorDustySaved = True Then
                picErrDetectorDusty.Image = picErrSavLegend.Image
                picErrDetectorDusty.BackColor = Color.White
            Else
                picErrDetectorDusty.Image = picErrActLegend.Image
                picErrDetectorDusty.BackColor = Color.White
            End If
            ' detector dusty error hidden for the ids without detector state
            picErrDetectorDusty.Visible = reP62.HasDetectorState
            ' The dusty indicator and its label are shown only for devices that report detector
            ' state.
            lblErrDetectorDusty.Visible = reP62.HasDetectorState


            ' airflow limit
            If reP62.HasAirFlow = True Then
                ' airflow error only if device has airflow
                picErrAirflowLimit.Visible = True
                ' The airflow limit error is shown only for devices with airflow. The air pressure
                ' error is always shown.
                lblErrAirflowLimit.Visible = True
                If reP62.ErrAirflowLimit = True Then
                    picErrAirflowLimit.Image = picErrActLegend.Image
                    picErrAirflowLimit.BackColor = Color.Yellow
                ElseIf reP62.ErrAirflowLimitSaved = True Then
                    picErrAirflowLimit.Image = picErrSavLegend.Image
                    picErrAirflowLimit.BackColor = Color.White
                Else
                    picErrAirflowLimit.Image = picErrActLegend.Image
                    picErrAirflowLimit.BackColor = Color.White
                End If
            Else
                ' airflow error shall be hidden for detectors without airflow
                picErrAirflowLimit.Visible = False
                lblErrAirflowLimit.Visible = False
            End If

            ' airpressure error
            picErrAirPressure.Visible = True
            ' Air pressure uses the same three-state logic, with its visibility forced on for
            ' every device type.
            lblErrAirPressure.Visible = True
            If reP62.ErrAirPressure = True Then
                picErrAirPressure.Image = picErrActLegend.Image
                picErrAirPressure.BackColor = Color.Yellow
            ElseIf reP62.ErrAirPressureSaved = True Then
                picErrAirPressure.Image = picErrSavLegend.Image
                picErrAirPressure.BackColor = Color.White
            Else
                picErrAirPressure.Image = picErrActLegend.Image
                picErrAirPressure.BackColor = Color.White
            End If

            ' status airflow too small
            If reP62.HasAirFlow = True Then
                ' airflowstatus only if device has airflow
                fraMessagesStatus.Visible = True
                ' The status frame and both airflow status lamps are hidden together for devices
                ' without airflow. Otherwise each lamp is yellow when its flag is set and white
                ' when it is not.
                picStatusAirflowTooLarge.Visible = True
                lblStatusAirflowTooLarge.Visible = True

                picStatusAirflowTooSmall.Visible = True
                lblStatusAirflowTooSmall.Visible = True

                If reP62.StatusAirflowTooLarge = True Then
                    picStatusAirflowTooLarge.BackColor = Color.Yellow
                Else
                    picStatusAirflowTooLarge.BackColor = Color.White
                End If

                If reP62.StatusAirflowTooSmall = True Then
                    picStatusAirflowTooSmall.BackColor = Color.Yellow
                Else
                    picStatusAirflowTooSmall.BackColor = Color.White
                End If
            Else
                ' hide airflowstatus controls
                fraMessagesStatus.Visible = False
                picStatusAirflowTooLarge.Visible = False
                lblStatusAirflowTooLarge.Visible = False
                picStatusAirflowTooSmall.Visible = False
                lblStatusAirflowTooSmall.Visible = False
            End If

            ' P62: Sensitivity
            If MnuImperialToolStripMenuItem.Checked = True Then
                ' imperial
                lblSensitivity.Text = (mclsCR.ObsConverter(reP62.Sensitivity / 1000, False)) & " " & GetLanguageTableLabelText(LABELPREFIX & 50)
            Else
                ' metric
                lblSensitivity.Text = Format(reP62.Sensitivity / 1000, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & 49)
            End If

            ' threshold for graph 1
            If reP62.HasSmoke = True Then
                ' The sensitivity value is stored in thousandths, so 1500 displays as "1.500".
                ' Graph 1 copies the sensitivity text as its threshold label, so that text must be
                ' set first. Devices without smoke show "10".
                lblGraph01_10.Text = lblSensitivity.Text
            Else
                lblGraph01_10.Text = "10"
            End If

            ' The sensitivity and alarm delay rows are shown only for devices with smoke. The
            ' alarm delay is always shown in seconds.
            lblSensitivityD.Visible = reP62.HasSmoke
            lblSensitivity.Visible = reP62.HasSmoke

            ' P7: AlarmDelay
            lblAlarmDelay.Text = reP62.AlarmDelay & " " & msLang_Seconds

            ' change visibility for detectors without smoke
            lblAlarmDelayD.Visible = reP62.HasSmoke
            lblAlarmDelay.Visible = reP62.HasSmoke

            ' P31: Airflow threshold
            If Not reP62(4) And Not reP62(5) Then
                ' Inputs 4 and 5 together select the airflow threshold: both off gives large, only
                ' 5 gives medium, only 4 gives small, and both on gives very large.
                lblAirflowThreshold.Text = msLang_Large
            ElseIf Not reP62(4) And reP62(5) Then
                lblAirflowThreshold.Text = msLang_Medium
            ElseIf reP62(4) And Not reP62(5) Then
                lblAirflowThreshold.Text = msLang_Small
            Else
                lblAirflowThreshold.Text = msLang_VeryLarge
            End If

            ' change visiblity for detectors without airflow 
            lblAirflowThresholdD.Visible = reP62.HasAirFlow
            lblAirflowThreshold.Visible = reP62.HasAirFlow

            ' P13: FaultDelay
            iMinutes = (reP62.FaultDelay \ 60)
            ' The fault delay in seconds is split with integer division and Mod. For example, 90
            ' gives "1 <minutes> 30 <seconds>", 120 gives "2 <minutes>", 45 gives "45 <seconds>",
            ' and 0 gives "0 <seconds>".
            iSeconds = reP62.FaultDelay Mod 60
            sFaultDelayText = ""

            ' Zero is handled on its own, because the minutes and seconds parts would both be
            ' skipped and leave an empty text.
            If reP62.FaultDelay = 0 Then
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

            ' The fault delay row is shown only for devices with airflow, not for devices with
            ' smoke.
            lblFaultDelay.Text = sFaultDelayText
            lblFaultDelayD.Visible = reP62.HasAirFlow
            lblFaultDelay.Visible = reP62.HasAirFlow

            ' P32: Reset error latching
            chkFaultLatch.Checked = reP62(8)

            ' P33: LogicSens
            chkLogicSens.Checked = reP62(9)
            ' Input 8 sets the fault latch check box and input 9 sets the logic sens check box.
            ' The logic sens row is visible only when the device has both smoke and logic sens.
            If reP62.HasSmoke = False Or reP62.HasLogicSens = False Then
                lblLogicSensD.Visible = False
                chkLogicSens.Visible = False
            Else
                lblLogicSensD.Visible = True
                chkLogicSens.Visible = True
            End If

            'digital input
            ShowDILSwitch(Me.picDIL_0, reP62(0))    ' reset
            ' Each of inputs 0 to 9 drives one switch picture, including inputs 4, 5, 8 and 9,
            ' which were already used for the settings above.
            ShowDILSwitch(Me.picDIL_1, reP62(1))    ' alar disable/enable
            ShowDILSwitch(Me.picDIL_2, reP62(2))
            ShowDILSwitch(Me.picDIL_3, reP62(3))
            ShowDILSwitch(Me.picDIL_4, reP62(4))
            ShowDILSwitch(Me.picDIL_5, reP62(5))

            ShowDILSwitch(Me.picDIL_6, reP62(6))    ' sensitivity
            ShowDILSwitch(Me.picDIL_7, reP62(7))

            ShowDILSwitch(Me.picDIL_8, reP62(8))
            ShowDILSwitch(Me.picDIL_9, reP62(9))


            ' data log
            If mbLoggerWindowsIsOpen = True And MnuLoggerToolStripMenuItem.Visible = True Then
                ' A log entry is written only after the display has been refreshed, and only when
                ' the logger window is marked open and its menu is visible.
                DataLog()
            End If

            ' This clears only the local reference; the shared decoded object stays in place for
            ' the next frame.
            reP62 = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' ========================================================
    ''' <summary>
    ''' show or unshow the digital input icons
    ''' </summary>
    ''' <param name="picDILSwitch">picturebox digital input icon</param>
    ''' <param name="bState">digital input state</param>
    ''' =======================================================================
    Private Sub ShowDILSwitch(ByRef picDILSwitch As PictureBox, ByVal bState As Boolean)
        ' The switch picture takes its image from the hidden on or off template picture box, so
        ' both templates must already hold their images.
        If bState = True Then
            'DIL is switched
            picDILSwitch.Image = picDIL_On.Image
        Else
            'DIL is switched off
            picDILSwitch.Image = picDIL_Off.Image

        End If
    End Sub

    ''' <summary>
    ''' load file
    ''' </summary>
    ''' =======================================================================
    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuLoadToolStripMenuItem.Click
        ' input data file + diag data
        RaiseEvent evLoadFile()
    End Sub

    ''' <summary>
    ''' save data to file
    ''' </summary>
    ''' =======================================================================
    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuSaveToolStripMenuItem.Click
        ' save data
        SaveData(False)
    End Sub

    ''' <summary>
    ''' close window
    ''' </summary>
    ''' =======================================================================
    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuCloseToolStripMenuItem.Click
        ' The form raises evClose instead of closing itself, so whatever handles the event decides
        ' how the window closes.
        RaiseEvent evClose()
    End Sub

End Class
