Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '   Form:      frmM07HTMSDisplay
    '   Content:   scales, alarm level lines, LEDs, messages and failures, device configuration,
    '              transport times, settings and room identification views
    '********************************************************************************************************

#Region "Graphs"

    Private Sub SetGraph01_Scale_0_10()
        SetGraphScale(New Label() {lblGraph01_0, lblGraph01_1, lblGraph01_2, lblGraph01_3, lblGraph01_4, lblGraph01_5, lblGraph01_6, lblGraph01_7, lblGraph01_8, lblGraph01_9, lblGraph01_10}, 1, "")
    End Sub

    Private Sub SetGraph02_Scale_0_100()
        SetGraphScale(New Label() {lblGraph02_0, lblGraph02_1, lblGraph02_2, lblGraph02_3, lblGraph02_4, lblGraph02_5, lblGraph02_6, lblGraph02_7, lblGraph02_8, lblGraph02_9, lblGraph02_10}, 10, " %")
    End Sub

    ''' <summary>
    ''' Writes the eleven scale labels bottom to top: label n shows n * iStep and the unit.
    ''' </summary>
    Private Sub SetGraphScale(ByVal aLabels() As Label, ByVal iStep As Integer, ByVal sUnit As String)
        For iLoop As Integer = 0 To 10
            aLabels(iLoop).Text = CStr(iLoop * iStep) & sUnit
        Next
    End Sub

    ''' <summary>
    ''' Puts the line of objFrame at dblAlarmLevel on the scale of picGraph01. Returns False without
    ''' touching the frame when the level lies outside min to max or min equals max.
    ''' </summary>
    Private Function SetAlarmLevelPosition(ByVal objFrame As Panel, _
                                        ByVal dblAlarmLevel As Double, _
                                        ByVal dblBargraphMin As Double, _
                                        ByVal dblBargraphMax As Double) As Boolean
        Dim dblPix As Double
        Dim iYbase As Integer
        Dim dblOnePercent As Double
        Dim dblAbsolutePos As Double

        If dblAlarmLevel < dblBargraphMin Or dblAlarmLevel > dblBargraphMax Then Return False
        dblOnePercent = (dblBargraphMax - dblBargraphMin) / 100
        If dblOnePercent = 0 Then Return False

        objFrame.Visible = True
        ' 100 % of the graph are picGraph01.Height - 2 lines
        iYbase = picGraph01.Top + picGraph01.Height - 1
        dblPix = (picGraph01.Height - 2) / 100
        dblAbsolutePos = dblPix * (dblAlarmLevel - dblBargraphMin) / dblOnePercent
        If dblAlarmLevel = dblBargraphMax Then
            ' place the line inside the bargraph
            objFrame.Top = CInt(iYbase - picAlarmLevelLine01.Top - dblAbsolutePos - 1)
        Else
            objFrame.Top = CInt(iYbase - picAlarmLevelLine01.Top - dblAbsolutePos)
        End If
        Return True
    End Function

#End Region

#Region "LEDs"

    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub

    ''' <summary>
    ''' One flash per valid telegram: lime until the next tick of tmrLED_RX.
    ''' </summary>
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Yellow flash: a telegram came in but was not valid.
    ''' </summary>
    Private Sub Led_RX_Online()
        picLED_RX.BackColor = Color.Yellow
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' The LED states of reply 8 are udtLED values; ShowDeviceData draws _OFF and _ON, this tick
    ''' toggles _FLASHING and _BLINK (the power LED shows lime for 1, so only its 2 blinks). The two
    ''' learning LEDs blink while learning mode / a measurement is active (reply 6).
    ''' </summary>
    Private Sub tmrBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBlink.Tick
        Static bBlink As Boolean
        bBlink = Not bBlink

        Try
            With mclsM07HTMSData
                If IsNothing(.H07Cmd08) = False Then
                    If .io_GetOpLED = udtLED._BLINK Then BlinkLED(picLEDPower01, udtLED._BLINK, Color.Lime, bBlink)
                    If .io_GetOpLED = udtLED._BLINK Then BlinkLED(picLSN_LEDPower01, udtLED._BLINK, Color.Lime, bBlink)
                    BlinkLED(picLEDFault01, .io_GetFailLED, Color.Yellow, bBlink)
                    BlinkLED(picLSN_LEDFault01, .io_GetFailLED, Color.Yellow, bBlink)
                    BlinkLED(picLEDAlarmPreLevel01, .io_GetPreAlarmLED, Color.Red, bBlink)
                    BlinkLED(picLEDAlarmLevel01, .io_GetAlarmLED, Color.Red, bBlink)
                    BlinkLED(picRoomIdentA, .io_GetFirePlaceLED1, Color.Red, bBlink)
                    BlinkLED(picRoomIdentB, .io_GetFirePlaceLED2, Color.Red, bBlink)
                    BlinkLED(picRoomIdentC, .io_GetFirePlaceLED3, Color.Red, bBlink)
                    BlinkLED(picRoomIdentD, .io_GetFirePlaceLED4, Color.Red, bBlink)
                    BlinkLED(picRoomIdentE, .io_GetFirePlaceLED5, Color.Red, bBlink)
                End If
                If IsNothing(.H07Cmd06) = False Then
                    udtLocLearnModeLED = IIf(.LOC_GetLearningIsOn = 1, udtLED._BLINK, udtLED._OFF)
                    udtLocLearnActivLED = IIf(.LocalizationInProgress = 1, udtLED._BLINK, udtLED._OFF)
                    If udtLocLearnModeLED = udtLED._OFF Then picTrainingModeActive.BackColor = Color.White
                    If udtLocLearnActivLED = udtLED._OFF Then picMeasuringActive.BackColor = Color.White
                    BlinkLED(picTrainingModeActive, udtLocLearnModeLED, Color.Lime, bBlink)
                    BlinkLED(picMeasuringActive, udtLocLearnActivLED, Color.Lime, bBlink)
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BlinkLED(ByVal objLED As PictureBox, ByVal iState As udtLED, ByVal colOn As Color, ByVal bOn As Boolean)
        If iState = udtLED._FLASHING Or iState = udtLED._BLINK Then
            objLED.BackColor = IIf(bOn, colOn, Color.White)
        End If
    End Sub

#End Region

#Region "Messages and failures"

    ''' <summary>
    ''' True when bit iBit (0 = lowest) is set in a 16-bit string "hhhhhhhh.llllllll" of reply 8.
    ''' </summary>
    Private Function GetBit16(ByVal sBits As String, ByVal iBit As Integer) As Boolean
        If iBit >= 8 Then
            Return Mid(sBits, 16 - iBit, 1) = "1"
        Else
            Return Mid(sBits, 17 - iBit, 1) = "1"
        End If
    End Function

    ''' <summary>
    ''' Reads failure bit iBitIndex of reply 8 and sets all three flags: bErrorMsgActive = the bit is
    ''' valid for this device (CTRL_GetValidFailureMask), bErrorMsgHighGrade = the failure is active
    ''' now (CTRL_GetFailures), bErrorMsgSaved = it is stored (PAR_GetSavedFailures). Without reply 8
    ''' all three are False.
    ''' </summary>
    Private Sub GetErrMessageMainboard(ByRef bErrorMsgHighGrade As Boolean, ByRef bErrorMsgSaved As Boolean, ByRef bErrorMsgActive As Boolean, ByVal iBitIndex As Integer)
        bErrorMsgHighGrade = False
        bErrorMsgSaved = False
        bErrorMsgActive = False
        Try
            With mclsM07HTMSData
                bErrorMsgActive = GetBit16(.CTRL_GetValidFailureMask, iBitIndex)
                bErrorMsgHighGrade = GetBit16(.CTRL_GetFailures, iBitIndex)
                bErrorMsgSaved = GetBit16(.PAR_GetSavedFailures, iBitIndex)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Failure bit iBitIndex: label and picture show only while the bit is valid; an active failure
    ''' shows the active image on yellow, a stored one the saved image on white, else the active
    ''' image on white.
    ''' </summary>
    Private Sub ShowErrMessagesMainboard(ByVal objErrLabel As Label, ByVal objErrPictureBox As PictureBox, ByVal iBitIndex As Integer)
        Dim bHighGrade, bSaved, bValid As Boolean
        GetErrMessageMainboard(bHighGrade, bSaved, bValid, iBitIndex)
        ShowErrMessage(objErrLabel, objErrPictureBox, bHighGrade, bSaved, bValid)
    End Sub

    ''' <summary>
    ''' The same for a single message bit of the message word (CTRL_GetMessages,
    ''' PAR_GetSavedMessages, CTRL_GetValidMessageMask).
    ''' </summary>
    Private Sub ShowErrMessagesMainboardSingle(ByVal objErrLabel As Label, ByVal objErrPictureBox As PictureBox, ByVal iBitIndex As Integer)
        Dim bActive, bSaved, bValid As Boolean
        Try
            With mclsM07HTMSData
                bValid = GetBit16(.CTRL_GetValidMessageMask, iBitIndex)
                bActive = GetBit16(.CTRL_GetMessages, iBitIndex)
                bSaved = GetBit16(.PAR_GetSavedMessages, iBitIndex)
            End With
        Catch ex As Exception
        End Try
        ShowErrMessage(objErrLabel, objErrPictureBox, bActive, bSaved, bValid)
    End Sub

    Private Sub ShowErrMessage(ByVal objErrLabel As Label, ByVal objErrPictureBox As PictureBox, ByVal bActive As Boolean, ByVal bSaved As Boolean, ByVal bValid As Boolean)
        objErrLabel.Visible = bValid
        With objErrPictureBox
            .Visible = bValid
            If bActive Then
                .Image = picErrActLegend.Image
                .BackColor = Color.Yellow
            ElseIf bSaved Then
                .Image = picErrSavLegend.Image
                .BackColor = Color.White
            Else
                .Image = picErrActLegend.Image
                .BackColor = Color.White
            End If
        End With
    End Sub

#End Region

#Region "Device configuration and transport times"

    ''' <summary>
    ''' Device 14 (LSN) shows the status frame with the LSN ready LED, every other device the plain
    ''' one.
    ''' </summary>
    Private Sub DeviceConfiguration()
        fraStatus01LSN.Visible = (mclsM07HTMSData.DeviceNumber = 14)
        fraStatus01.Visible = Not fraStatus01LSN.Visible
    End Sub

    ''' <summary>
    ''' Colours the transport time of each sampling hole (reply 7) like the legend: no window white,
    ''' a window with min below max lime (established), else yellow (invalid). The fire area of the
    ''' hole named by LOC_GetFirePlace turns red.
    ''' </summary>
    Private Sub CheckTransporttime()
        Dim alblTime() As Label = {lblTransportTimeA, lblTransportTimeB, lblTransportTimeC, lblTransportTimeD, lblTransportTimeE}
        Dim apicArea() As PictureBox = {picFireAreaA, picFireAreaB, picFireAreaC, picFireAreaD, picFireAreaE}
        Dim asngMin() As Single
        Dim asngMax() As Single
        Try
            With mclsM07HTMSData
                asngMin = New Single() {.GetSuckTime1Min, .GetSuckTime2Min, .GetSuckTime3Min, .GetSuckTime4Min, .GetSuckTime5Min}
                asngMax = New Single() {.GetSuckTime1Max, .GetSuckTime2Max, .GetSuckTime3Max, .GetSuckTime4Max, .GetSuckTime5Max}
                For i As Integer = 0 To 4
                    If asngMin(i) > 0 And asngMax(i) > 0 Then
                        If asngMin(i) < asngMax(i) Then
                            alblTime(i).BackColor = picLegEstablishedTransportTime.BackColor
                        Else
                            alblTime(i).BackColor = picLegEstablishedTransportInvalid.BackColor
                        End If
                    Else
                        alblTime(i).BackColor = picLegNotEstablishedTransportTime.BackColor
                    End If
                    If .LOC_GetFirePlace = i + 1 Then
                        apicArea(i).BackColor = picLegFireAreaDetected.BackColor
                    Else
                        apicArea(i).BackColor = picLegFireAreaNotDetected.BackColor
                    End If
                Next
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Settings views"

    ''' <summary>
    ''' Device view of the settings: the device values show, the user fields and Save, Cancel and
    ''' Standard are hidden.
    ''' </summary>
    Private Sub ShowSettingsDevice()
        mbDeviceSettingsUserMode = False
        SetDeviceSettingsView(True)
    End Sub

    ''' <summary>
    ''' User view: each user field gets the device value (its range was set by ShowDeviceData); a
    ''' value the range refuses stops the filling, the view still switches.
    ''' </summary>
    Private Sub ShowSettingsUser()
        Try
            With mclsM07HTMSData
                If MnuImperialToolStripMenuItem.Checked Then
                    numSensitivityUser.Value = CDec(mclsCR.ObsConverter(.GetSmokeValue10SetPoint / 1000, False))
                Else
                    numSensitivityUser.Value = CDec(Format(.GetSmokeValue10SetPoint / 1000, "#0.000"))
                End If
                numAlarmDelayUser.Value = .GetAlarmDelaySetPoint
                numAirflowThresholdUser.Value = .GetStaticFlowDevSetPoint
                numFaultDelayMinutesUser.Value = CLng(.GetFailureDelaySetPoint) \ 60
                numFaultDelaySecondsUser.Value = CLng(.GetFailureDelaySetPoint) Mod 60
                numAlarmPreLevelUser.Value = .GetPreAlarmThreshold
                chkFaultLatchUser.Checked = (.GetFailureStorageIsOn <> 0)
                chkDynamicAirflowUser.Checked = (.GetDynFlowIsOn <> 0)
                chkRoomIdentUser.Checked = (.GetSingleHoleDetectionIsOn <> 0)
                chkLogicSensUser.Checked = (.GetLogicSensIsOn <> 0)
                chkMainAlarmRoomIdentUser.Checked = (.GetLocalizationAlarmDelayIsOn <> 0)
            End With
        Catch ex As Exception
        End Try
        mbDeviceSettingsUserMode = True
        SetDeviceSettingsView(False)
    End Sub

    Private Sub SetDeviceSettingsView(ByVal bDevice As Boolean)
        For Each objControl As Control In New Control() {lblSensitivity, lblAlarmDelay, lblAirflowThreshold, lblFaultDelayMinutes, lblFaultDelaySeconds, lblAlarmPreLevel, chkFaultLatch, chkDynamicAirflow, chkRoomIdent, chkLogicSens, chkMainAlarmRoomIdent, btnSettingsUser}
            objControl.Visible = bDevice
        Next
        For Each objControl As Control In New Control() {numSensitivityUser, numAlarmDelayUser, numAirflowThresholdUser, numFaultDelayMinutesUser, numFaultDelaySecondsUser, numAlarmPreLevelUser, chkFaultLatchUser, chkDynamicAirflowUser, chkRoomIdentUser, chkLogicSensUser, chkMainAlarmRoomIdentUser, btnSettingsSave, btnSettingsCancel, btnSettingsStandard}
            objControl.Visible = Not bDevice
        Next
    End Sub

    Private Sub ShowSettingsAirflowDevice()
        mbAirflowSettingsUserMode = False
        SetAirflowSettingsView(True)
    End Sub

    Private Sub ShowSettingsAirflowUser()
        Try
            With mclsM07HTMSData
                numFanVoltageUser.Value = CDec(Format(.GetUFanSetPointHigh / 1000, "0.0"))
                numGeoHeightUser.Value = CDec(.GetAltitude)
                numAirPressureUser.Value = CDec(.GetAirPressureSetPoint)
            End With
        Catch ex As Exception
        End Try
        mbAirflowSettingsUserMode = True
        SetAirflowSettingsView(False)
    End Sub

    Private Sub SetAirflowSettingsView(ByVal bDevice As Boolean)
        For Each objControl As Control In New Control() {lblFanVoltage, lblGeoHeight, lblAirPressure, btnSettingsAirflowUser}
            objControl.Visible = bDevice
        Next
        For Each objControl As Control In New Control() {numFanVoltageUser, numGeoHeightUser, numAirPressureUser, btnSettingsAirflowSave, btnSettingsAirflowCancel, btnSettingsAirflowStandard}
            objControl.Visible = Not bDevice
        Next
    End Sub

    ''' <summary>
    ''' Device view of the room identification: the learned transport times show, the learn / test
    ''' panel, Apply and Cancel are hidden. cboIndicator lists the indicator entries the display
    ''' knows (index = the number sent with 0x8B and read back as LOC_GetFirePlace): none, then the
    ''' sampling holes A to E.
    ''' </summary>
    Private Sub ShowDataRoomIdent()
        If cboIndicator.Items.Count = 0 Then
            cboIndicator.Items.AddRange(New Object() {maText(196), maText(115), maText(114), maText(113), maText(112), maText(111)})
            cboIndicator.SelectedIndex = 0
        End If
        fraRoomIdentTest04.Visible = False
        btnSettingsRoomIdentSave.Visible = False
        btnRoomIdentCancel.Visible = False
        btnRoomIdentLearn.Visible = True
        btnRoomIdentTest.Visible = (mintNumberOfHoles >= mintNUM_OF_HOLES_MIN)
    End Sub

#End Region

End Class
