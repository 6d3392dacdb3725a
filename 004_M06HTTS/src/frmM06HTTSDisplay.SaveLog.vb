Partial Public Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

#Region "   Device commands"

    ''' <summary>
    ''' Reset alarm of either detector: the device number, then command 1 (no CRC).
    ''' </summary>
    Private Sub btnResetAlarm01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAlarm01.Click, btnResetAlarm02.Click
        Dim obytTX(1) As Byte

        obytTX(0) = mclsM06HTTSData.DeviceNumber
        obytTX(1) = 1
        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub

    ''' <summary>
    ''' Reset messages: the device number, then command 2 (no CRC).
    ''' </summary>
    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click
        Dim obytTX(1) As Byte

        obytTX(0) = mclsM06HTTSData.DeviceNumber
        obytTX(1) = 2
        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub

    ''' <summary>
    ''' Nothing configures this timer; a tick sends the reset messages command once and stops it.
    ''' </summary>
    Private Sub tmrResetAllMessages_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrResetAllMessages.Tick
        tmrResetAllMessages.Enabled = False
        btnMessagesReset_Click(sender, e)
    End Sub

#End Region

#Region "   Files"

    ''' <summary>
    ''' Raises evSaveDiag3File with the last telegram. bAutoSave False: preset name DeviceSaveName
    ''' and the host's save dialog. True: no dialog, one file per device, serial number and day
    ''' (a later autosave of the same day replaces it).
    ''' </summary>
    Private Sub SaveData(ByVal bAutoSave As Boolean)
        Dim sFileName As String

        With mclsM06HTTSData
            If IsNothing(.DeviceData) Then Exit Sub
            If bAutoSave Then
                sFileName = .DeviceSaveName & "_" & .SerialNumberDetector(0) & "_" & Format(Now, "yyyyMMdd")
            Else
                sFileName = .DeviceSaveName
            End If
            RaiseEvent evSaveDiag3File(.DeviceData, sFileName, Not bAutoSave)
        End With
    End Sub

    ''' <summary>
    ''' Autosave of live telegrams only (no file loaded): the first call saves, then every
    ''' AUTOSAVEINTERVAL-th call.
    ''' </summary>
    Private Sub AutoSave()
        If msLoadedFileName <> "" Then Exit Sub
        miAutosaveCounter = miAutosaveCounter + 1
        If miAutosaveCounter = 1 Then SaveData(True)
        If miAutosaveCounter >= AUTOSAVEINTERVAL Then miAutosaveCounter = 0
    End Sub

    ''' <summary>
    ''' Autosave on closing, unless a loaded file is replayed. The close is never cancelled.
    ''' </summary>
    Private Sub frmM06HTTSDisplay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If msLoadedFileName = "" Then
                miAutosaveCounter = 0
                AutoSave()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "   Logger"

    ''' <summary>
    ''' Sends the values shown to the logger (evLogData): per detector smoke level, sensitivity,
    ''' temperature, airflow, chamber state and alarm / fault LEDs, then the mainboard and detector
    ''' messages as 0 / 1. One detector or two (NumberOfDetectorsExpected); other counts log nothing.
    ''' </summary>
    Private Sub DataLog()
        Dim sDescription As New List(Of String)
        Dim sData As New List(Of String)
        Dim iDetectorLoop As Integer
        Dim aFlt() As Integer = {FLT_DETECTOR_FAULT, FLT_PROGRAM_FAULT, FLT_DETECTOR_DUSTY, FLT_AIR_PRESSURE, FLT_AIRFLOW_TOO_LOW}
        Dim aFltText() As Label = {lblErrDetectorFault01, lblErrProgramFault01, lblErrDetectorDusty01, lblErrAirPressure01, lblErrAirflowLimit01}
        Dim aMainboard() As Integer = {FLT_COMMON_ERROR, FLT_MAINBOARD_COM_FAULT, 5}
        Dim aMainboardText() As Label = {lblErrMainboardCommonError, lblErrMainboardComFault, lblErrMainboardCutOffFault}

        With mclsM06HTTSData
            iDetectorLoop = .NumberOfDetectorsExpected
            If iDetectorLoop < 1 Or iDetectorLoop > 2 Then Exit Sub

            For i As Integer = 0 To iDetectorLoop - 1
                sDescription.Add(fraSmokelevel01.Text & " " & i + 1 & " [%/m]")
                sData.Add(Format(.SmokeLevel(i), "#0.000"))
                sDescription.Add(lblSensitivityD01.Text & " " & i + 1 & " [%/m]")
                sData.Add(Format(.Sensitivity(i), "#0.000"))
                sDescription.Add(fraTemperature01.Text & " " & i + 1 & " [°C]")
                sData.Add(Format(.Temperature(i), "#0.0"))
                sDescription.Add(fraAirFlow01.Text & " " & i + 1 & " [%]")
                sData.Add(Format(.AirflowValue(i), "#0"))
                sDescription.Add(fraDetectorState01.Text & " " & i + 1 & " [%]")
                sData.Add(Format(.ChamberValueAbsolute(i), "#0"))
                sDescription.Add(lblAlarmLevel01.Text & " " & i + 1 & " [0/1]")
                sData.Add(CStr(.LEDMainAlarm(i)))
                sDescription.Add(lblAlarmPreLevel01.Text & " " & i + 1 & " [0/1]")
                sData.Add(CStr(.LEDPreAlarm(i)))
                sDescription.Add(lblAlarmInfoLevel01.Text & " " & i + 1 & " [0/1]")
                sData.Add(CStr(.LEDInfoAlarm(i)))
                ' The fault relay works in negative logic: 0 logs a fault (1).
                sDescription.Add(lblLEDFault01.Text & " " & i + 1 & " [0/1]")
                sData.Add(IIf(.RelayFault(i) = 1, "0", "1"))
            Next

            For j As Integer = 0 To aMainboard.GetUpperBound(0)
                sDescription.Add(aMainboardText(j).Text & " [0/1]")
                sData.Add(IIf(.ErrorFlagsMainboard(aMainboard(j)), "1", "0"))
            Next

            For i As Integer = 0 To iDetectorLoop - 1
                For j As Integer = 0 To aFlt.GetUpperBound(0)
                    sDescription.Add(aFltText(j).Text & " " & i + 1 & " [0/1]")
                    If i = 0 Then
                        sData.Add(IIf(.ErrorFlagsDetector01(aFlt(j)), "1", "0"))
                    Else
                        sData.Add(IIf(.ErrorFlagsDetector02(aFlt(j)), "1", "0"))
                    End If
                Next
                sDescription.Add(lblErrDetectorComFault01.Text & " " & i + 1 & " [0/1]")
                sData.Add(IIf(.ErrorFlagsMainboard(FLT_DETECTOR_COM_FAULT_1 + i), "1", "0"))
                sDescription.Add(lblErrAirflowTooLarge01.Text & " " & i + 1 & " [0/1]")
                sData.Add(IIf(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOLARGE_0 + 2 * i), "1", "0"))
                sDescription.Add(lblErrAirflowTooSmall01.Text & " " & i + 1 & " [0/1]")
                sData.Add(IIf(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOSMALL_0 + 2 * i), "1", "0"))
            Next

            ' The detector count is part of the file name, so one- and two-detector logs differ.
            RaiseEvent evLogData("", .DeviceSaveName & iDetectorLoop, 5, sDescription.ToArray(), sData.ToArray(), .DeviceName, .SerialNumberDetector(0))
        End With
    End Sub

#End Region

End Class
