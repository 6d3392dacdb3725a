' Drives the menu and report side of the two-detector display form, reading from the shared device
' data object mclsM06HTTSData and from labels that other code has already filled. Several menu
' items only raise form events (load, close, COM port, language, logger, info), so the owner of
' the form does the real work. The report item asks for comments in a modal dialog, builds a
' tab-separated text array from device flags and current label texts, and hands it out through
' evShowRtxReport. The unit menus raise their event first and then reformat the temperature or
' smoke labels from the same data object. The error-display helpers choose the legend image and
' background colour for each flag bit.
Option Strict Off
Option Explicit On

Imports clsCommRs232
Imports clsCommonResources

Partial Public Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the switch state by copying the Image of one of two template picture boxes, picDIL_On
    ''' or picDIL_Off, so both states always match those templates.
    ''' </summary>
    Private Sub ShowDILSwitch(ByRef picDILSwitch As System.Windows.Forms.PictureBox, bState As Boolean)

        If bState = True Then
            picDILSwitch.Image = picDIL_On.Image
        Else
            picDILSwitch.Image = picDIL_Off.Image
        End If

    End Sub
    ''' <summary>
    ''' The Valid flag for the bit controls whether the label and the picture box are visible at
    ''' all. A bit that is active now shows the active legend on yellow. A bit that is only saved
    ''' shows the saved legend on white. A bit that is neither shows the active legend on white, so
    ''' only the background separates a current fault from no fault. Any exception, such as an index
    ''' outside the flag arrays, is swallowed and leaves the controls as they were.
    ''' </summary>
    Private Sub ShowErrMessagesMainboard(ByRef objErrLabel As Label, ByRef objErrPictureBox As PictureBox, iBitIndex As Integer)

        Try
            objErrLabel.Visible = mclsM06HTTSData.ErrorFlagsMainboardValid(iBitIndex)
            With objErrPictureBox
                .Visible = mclsM06HTTSData.ErrorFlagsMainboardValid(iBitIndex)
                If mclsM06HTTSData.ErrorFlagsMainboard(iBitIndex) = True Then
                    .Image = picErrActLegend.Image
                    .BackColor = Color.Yellow
                Else
                    If mclsM06HTTSData.ErrorFlagsMainboardSaved(iBitIndex) = True Then
                        .Image = picErrSavLegend.Image
                    Else
                        .Image = picErrActLegend.Image
                    End If
                    .BackColor = Color.White
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same colour and image rules as the mainboard helper, but it reads the detector 1 flag arrays
    ''' and never changes visibility. Exceptions are swallowed.
    ''' </summary>
    Private Sub ShowErrMessagesDetector01(ByRef objErrLabel As Label, ByRef objErrPictureBox As PictureBox, iBitIndex As Integer)

        Try
            With objErrPictureBox
                If mclsM06HTTSData.ErrorFlagsDetector01(iBitIndex) = True Then
                    .Image = picErrActLegend.Image
                    .BackColor = Color.Yellow
                Else
                    If mclsM06HTTSData.ErrorFlagsDetectorSaved01(iBitIndex) = True Then
                        .Image = picErrSavLegend.Image
                    Else
                        .Image = picErrActLegend.Image
                    End If
                    .BackColor = Color.White
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Detector 2 counterpart of the detector 1 helper: it reads ErrorFlagsDetector02 and
    ''' ErrorFlagsDetectorSaved02 with the same image and colour rules.
    ''' </summary>
    Private Sub ShowErrMessagesDetector02(ByRef objErrLabel As Label, ByRef objErrPictureBox As PictureBox, iBitIndex As Integer)

        Try
            With objErrPictureBox
                If mclsM06HTTSData.ErrorFlagsDetector02(iBitIndex) = True Then
                    .Image = picErrActLegend.Image
                    .BackColor = Color.Yellow
                Else
                    If mclsM06HTTSData.ErrorFlagsDetectorSaved02(iBitIndex) = True Then
                        .Image = picErrSavLegend.Image
                    Else
                        .Image = picErrActLegend.Image
                    End If
                    .BackColor = Color.White
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Loading is left to whoever handles evLoadFile; this form only raises the event.
    ''' </summary>
    Private Sub MnuLoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click

        RaiseEvent evLoadFile()

    End Sub
    Private Sub MnuSaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuSaveToolStripMenuItem.Click

        ' The False argument is passed straight to SaveData, whose behaviour is defined elsewhere
        ' in the form.
        SaveData(False)

    End Sub
    Private Sub MnuCloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click

        ' Closing is delegated through evClose rather than closing the form here.
        RaiseEvent evClose()

    End Sub
    ''' <summary>
    ''' Builds the service report line by line in asText, then raises evShowRtxReport. Rows with
    ''' values for both detectors follow the pattern caption, tab, detector 1 value, tab, detector 2
    ''' value. When NumberOfDetectorsExpected is 1, the detector 2 value is blanked to "" so that
    ''' column prints empty. F_BOLD and F_ITAL are appended as markers for the report viewer.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click

        ' Indices 0 to 150 give 151 slots. Entries never written stay Nothing and are passed on
        ' that way. A write past index 150 throws, the Catch swallows it, and no report event is
        ' raised.
        Dim asText(150) As String
        Dim iLine As Integer
        Dim sSensor As String
        Dim sTimeStamp As String
        Dim objCommentDialog As New frmReportComment
        Dim arrShowAsTable(,) As String

        objCommentDialog.Text = msLang_frmReportCommentHeadline
        objCommentDialog.Icon = My.Resources.IconLupe_PA

        ' Cancelling the comment dialog ends the handler before any report text is built. The
        ' dialog is disposed on this path as well as after the Try block.
        If objCommentDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            objCommentDialog.Dispose()
            Exit Sub
        End If

        Try

            ' iLine starts at -1 and is always incremented before a write, so after each write it
            ' holds the index of the last filled line. With both comments empty, the first LIN
            ' lands in slot 0.
            With mclsM06HTTSData
                ' Gerät
                iLine = -1

                ' Kommentarzeilen
                If objCommentDialog.txtComment1.Text <> "" Then
                    iLine = iLine + 1
                    asText(iLine) = objCommentDialog.txtComment1.Text
                End If
                If objCommentDialog.txtComment2.Text <> "" Then
                    iLine = iLine + 1
                    asText(iLine) = objCommentDialog.txtComment2.Text
                End If

                ' Empty comment boxes add no line, so the separator sits in slot 0, 1 or 2
                ' depending on how many comments were entered.
                iLine = iLine + 1
                asText(iLine) = LIN

                ' Gerät
                iLine = iLine + 1
                asText(iLine) = .DeviceName & F_BOLD

                ' Datum
                iLine = iLine + 1
                asText(iLine) = ""
                iLine = iLine + 1
                asText(iLine) = msLang_PrintDate & vbTab & Now()
                iLine = iLine + 1
                ' The caption is taken from the status frame, and the time comes from the device
                ' data, not from the PC clock used on the line above.
                asText(iLine) = fraStatus01.Text & vbTab & .DeviceTimeStamp

                ' Trennlinie
                iLine = iLine + 1
                asText(iLine) = LIN

                ' Meldungen
                iLine = iLine + 1
                asText(iLine) = fraMessagesMainboard.Text & F_BOLD
                iLine = iLine + 1
                asText(iLine) = lblSoftwareDetectorD01.Text & vbTab & lblSoftwareMainboard01.Text
                ' The extra line for lblLEDSwitchOff01 appears only when mainboard bit 4 is set.
                ' Its value is "X" when bit 6 is set and "-" otherwise.
                If .ErrorFlagsMainboard(4) = True Then
                    If .ErrorFlagsMainboard(6) = True Then
                        sSensor = "X"
                    Else
                        sSensor = "-"
                    End If
                    iLine = iLine + 1
                    asText(iLine) = lblLEDSwitchOff01.Text & vbTab & sSensor
                End If
                iLine = iLine + 1
                asText(iLine) = ""

                ' Header row for the detector columns. The second column heading "2" is dropped
                ' when only one detector is expected.
                sSensor = "2"
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = fraDetector01.Text & vbTab & "1" & vbTab & sSensor & F_BOLD

                sSensor = lblSerialDetector02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = lblSerialDetectorD01.Text & vbTab & lblSerialDetector01.Text & vbTab & sSensor
                sSensor = lblSoftwareDetector02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = lblSoftwareDetectorD01.Text & vbTab & lblSoftwareDetector01.Text & vbTab & sSensor

                iLine = iLine + 1
                asText(iLine) = ""

                iLine = iLine + 1
                asText(iLine) = msLang_States & F_BOLD
                sSensor = lblSmokelevel02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = fraSmokelevel01.Text & vbTab & lblSmokelevel01.Text & vbTab & sSensor

                ' Volumenstrom
                If .HasAirFlow(0) = True Then
                    sTimeStamp = lblAirFlow01.Text
                Else
                    sTimeStamp = "-"
                End If
                If .HasAirFlow(1) = True Then
                    sSensor = lblAirFlow02.Text
                Else
                    sSensor = "-"
                End If
                ' With one detector, the row is written only if detector 1 has airflow. With two,
                ' it is written if either one does, and the missing side shows "-". Any other
                ' NumberOfDetectorsExpected value writes no row.
                Select Case .NumberOfDetectorsExpected
                    Case 1
                        If .HasAirFlow(0) = True Then
                            iLine = iLine + 1
                            asText(iLine) = fraAirFlow01.Text & vbTab & sTimeStamp
                        End If
                    Case 2
                        If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                            iLine = iLine + 1
                            asText(iLine) = fraAirFlow01.Text & vbTab & sTimeStamp & vbTab & sSensor
                        End If
                End Select

                ' Temperatur
                If .HasAirFlow(0) = True Then
                    sTimeStamp = lblTemperature01.Text
                Else
                    sTimeStamp = "-"
                End If
                If .HasAirFlow(1) = True Then
                    sSensor = lblTemperature02.Text
                Else
                    sSensor = "-"
                End If
                Select Case .NumberOfDetectorsExpected
                    Case 1
                        If .HasAirFlow(0) = True Then
                            iLine = iLine + 1
                            asText(iLine) = fraTemperature01.Text & vbTab & sTimeStamp
                        End If
                    Case 2
                        If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                            iLine = iLine + 1
                            asText(iLine) = fraTemperature01.Text & vbTab & sTimeStamp & vbTab & sSensor
                        End If
                End Select

                sSensor = lblDetectorState02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                ' Zustand
                iLine = iLine + 1
                asText(iLine) = fraDetectorState01.Text & vbTab & lblDetectorState01.Text & vbTab & sSensor

                iLine = iLine + 1
                asText(iLine) = ""

                ' Main alarm relay state is marked "X" only when the relay value equals 1. Any
                ' other value shows "-".
                sTimeStamp = "-" : sSensor = "-"
                If .RelayMainAlarm(0) = 1 Then sTimeStamp = "X"
                If .RelayMainAlarm(1) = 1 Then sSensor = "X"
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                ' Relais
                iLine = iLine + 1
                asText(iLine) = lblRelayAlarmMain01.Text & vbTab & sTimeStamp & vbTab & sSensor

                ' The pre-alarm relay row is written only for DeviceNumber 6, 16, 12 or 29. The
                ' info-alarm row below uses the same list without 12.
                If .DeviceNumber = 6 Or .DeviceNumber = 16 Or .DeviceNumber = 12 Or .DeviceNumber = 29 Then
                    sTimeStamp = "-" : sSensor = "-"
                    If .RelayPreAlarm(0) = 1 Then sTimeStamp = "X"
                    If .RelayPreAlarm(1) = 1 Then sSensor = "X"
                    If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                    iLine = iLine + 1
                    asText(iLine) = lblRelayAlarmPre01.Text & vbTab & sTimeStamp & vbTab & sSensor
                End If

                If .DeviceNumber = 6 Or .DeviceNumber = 16 Or .DeviceNumber = 29 Then
                    sTimeStamp = "-" : sSensor = "-"
                    If .RelayInfoAlarm(0) = 1 Then sTimeStamp = "X"
                    If .RelayInfoAlarm(1) = 1 Then sSensor = "X"
                    If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                    iLine = iLine + 1
                    asText(iLine) = lblRelayAlarmInfo01.Text & vbTab & sTimeStamp & vbTab & sSensor
                End If

                ' When DiagLanguageId is 2, an extra tab is added after the fault relay caption,
                ' which shifts this row's values one tab stop to the right.
                iLine = iLine + 1
                asText(iLine) = lblRelayFault01.Text & vbTab
                If DiagLanguageId = 2 Then asText(iLine) = asText(iLine) & vbTab

                sTimeStamp = "-" : sSensor = "-"
                ' Unlike the other relay rows, this one inverts the test: a RelayFault value of 0
                ' prints "X", and any non-zero value prints "-".
                If .RelayFault(0) = 0 Then sTimeStamp = "X"
                If .RelayFault(1) = 0 Then sSensor = "X"
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                asText(iLine) = asText(iLine) & sTimeStamp & vbTab & sSensor

                iLine = iLine + 1
                asText(iLine) = ""

                ' Settings
                iLine = iLine + 1
                asText(iLine) = msLang_Settings & F_BOLD
                sSensor = lblSensitivity02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = lblSensitivityD01.Text & vbTab & lblSensitivity01.Text & vbTab & sSensor

                sSensor = lblAlarmDelay02.Text
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = lblAlarmDelayD01.Text & vbTab & lblAlarmDelay01.Text & vbTab & sSensor

                ' Luftstromüberwachung
                If .HasAirFlow(0) = True Then
                    sTimeStamp = lblAirflowThreshold01.Text
                Else
                    sTimeStamp = "-"
                End If
                If .HasAirFlow(1) = True Then
                    sSensor = lblAirflowThreshold02.Text
                Else
                    sSensor = "-"
                End If
                Select Case .NumberOfDetectorsExpected
                    Case 1
                        If .HasAirFlow(0) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblAirflowThresholdD01.Text & vbTab & sTimeStamp
                        End If
                    Case 2
                        If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblAirflowThresholdD01.Text & vbTab & sTimeStamp & vbTab & sSensor
                        End If
                End Select

                If .HasAirFlow(0) = True Then
                    sTimeStamp = lblFaultDelay01.Text
                Else
                    sTimeStamp = "-"
                End If
                If .HasAirFlow(1) = True Then
                    sSensor = lblFaultDelay02.Text
                Else
                    sSensor = "-"
                End If
                Select Case .NumberOfDetectorsExpected
                    Case 1
                        If .HasAirFlow(0) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblFaultDelayD01.Text & vbTab & sTimeStamp
                        End If
                    Case 2
                        If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblFaultDelayD01.Text & vbTab & sTimeStamp & vbTab & sSensor
                        End If
                End Select

                ' The fault latch values come from the form's check boxes, not from
                ' mclsM06HTTSData, so the report reflects whatever the check boxes currently show.
                sTimeStamp = msLang_Off : sSensor = msLang_Off
                If chkFaultLatch01.Checked = True Then sTimeStamp = msLang_On
                If chkFaultLatch02.Checked = True Then sSensor = msLang_On
                If .NumberOfDetectorsExpected = 1 Then sSensor = ""
                iLine = iLine + 1
                asText(iLine) = lblFaultLatchD01.Text & vbTab & sTimeStamp & vbTab & sSensor

                ' Each detector shows the localized on/off text only if it has the HasLogicSens
                ' flag, and "-" otherwise. The row itself is gated like the airflow rows, using
                ' HasLogicSens.
                If .HasLogicSens(0) = True Then
                    If chkLogicSens01.Checked = True Then
                        sTimeStamp = msLang_On
                    Else
                        sTimeStamp = msLang_Off
                    End If
                Else
                    sTimeStamp = "-"
                End If
                If .HasLogicSens(1) = True Then
                    If chkLogicSens02.Checked = True Then
                        sSensor = msLang_On
                    Else
                        sSensor = msLang_Off
                    End If
                Else
                    sSensor = "-"
                End If
                Select Case .NumberOfDetectorsExpected
                    Case 1
                        If .HasLogicSens(0) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblLogicSensD01.Text & vbTab & sTimeStamp
                        End If
                    Case 2
                        If .HasLogicSens(0) = True Or .HasLogicSens(1) = True Then
                            iLine = iLine + 1
                            asText(iLine) = lblLogicSensD01.Text & vbTab & sTimeStamp & vbTab & sSensor
                        End If
                End Select

                ' Fehlermeldungen
                iLine = iLine + 1
                asText(iLine) = ""

                ' Meldungen
                iLine = iLine + 1
                asText(iLine) = msLang_ErrMessages & F_BOLD
                ' These three lines draw a column header for the error list. The active legend
                ' sits above the first column, the saved legend is indented one tab with a "|"
                ' above the first column, and "| |" then marks both columns above the error rows.
                iLine = iLine + 1
                asText(iLine) = lblErrActLegend.Text
                iLine = iLine + 1
                asText(iLine) = "|" & vbTab & lblErrSavLegend.Text
                iLine = iLine + 1
                asText(iLine) = "|" & vbTab & "|"

                ' Fehler Mainboard
                iLine = iLine + 1
                asText(iLine) = vbTab & vbTab & fraMessagesMainboard.Text & F_BOLD

                ' A mainboard error row is written only when its Valid flag is set. Each row comes
                ' from GetErrorMessage4Report, so it lines up under the two-column header.
                If .ErrorFlagsMainboardValid(FLT_MAINBOARD_COM_FAULT) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_MAINBOARD_COM_FAULT), .ErrorFlagsMainboardSaved(FLT_MAINBOARD_COM_FAULT), lblErrMainboardComFault.Text)
                End If
                If .ErrorFlagsMainboardValid(FLT_COMMON_ERROR) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_COMMON_ERROR), .ErrorFlagsMainboardSaved(FLT_COMMON_ERROR), lblErrMainboardCommonError.Text)
                End If
                ' Bit 5 is addressed by number here rather than through a named constant like the
                ' rows around it.
                If .ErrorFlagsMainboardValid(5) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(5), .ErrorFlagsMainboardSaved(5), lblErrMainboardCutOffFault.Text)
                End If

                iLine = iLine + 1
                asText(iLine) = ""
                iLine = iLine + 1
                asText(iLine) = vbTab & vbTab & fraDetector01.Text & " 1" & F_BOLD

                ' The first four detector 1 error rows are written unconditionally. The rows after
                ' them depend on mainboard Valid flags or on HasAirFlow(0).
                iLine = iLine + 1
                asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector01(FLT_DETECTOR_FAULT), .ErrorFlagsDetectorSaved01(FLT_DETECTOR_FAULT), lblErrDetectorFault01.Text)
                iLine = iLine + 1
                asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector01(FLT_PROGRAM_FAULT), .ErrorFlagsDetectorSaved01(FLT_PROGRAM_FAULT), lblErrProgramFault01.Text)
                iLine = iLine + 1
                asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector01(FLT_DETECTOR_DUSTY), .ErrorFlagsDetectorSaved01(FLT_DETECTOR_DUSTY), lblErrDetectorDusty01.Text)
                iLine = iLine + 1
                asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector01(FLT_AIR_PRESSURE), .ErrorFlagsDetectorSaved01(FLT_AIR_PRESSURE), lblErrAirPressure01.Text)
                ' The communication fault and the too-large and too-small airflow rows for
                ' detector 1 read the mainboard flag arrays, not the detector 1 arrays, using the
                ' detector-specific constants ending in _1 and _0.
                If .ErrorFlagsMainboardValid(FLT_DETECTOR_COM_FAULT_1) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_DETECTOR_COM_FAULT_1), .ErrorFlagsMainboardSaved(FLT_DETECTOR_COM_FAULT_1), lblErrDetectorComFault01.Text)
                End If
                If .HasAirFlow(0) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector01(FLT_AIRFLOW_TOO_LOW), .ErrorFlagsDetectorSaved01(FLT_AIRFLOW_TOO_LOW), lblErrAirflowLimit01.Text)
                End If
                If .ErrorFlagsMainboardValid(FLT_MAINBOARD_AIRFLOW_TOOLARGE_0) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOLARGE_0), .ErrorFlagsMainboardSaved(FLT_MAINBOARD_AIRFLOW_TOOLARGE_0), lblErrAirflowTooLarge01.Text)
                End If
                If .ErrorFlagsMainboardValid(FLT_MAINBOARD_AIRFLOW_TOOSMALL_0) = True Then
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOSMALL_0), .ErrorFlagsMainboardSaved(FLT_MAINBOARD_AIRFLOW_TOOSMALL_0), lblErrAirflowTooSmall01.Text)
                End If

                iLine = iLine + 1
                asText(iLine) = ""
                ' The detector 2 block appears for any expected count other than 1. It reuses the
                ' detector 1 label texts as row captions and reads the detector 2 arrays and the
                ' mainboard constants ending in _2 and _1.
                If .NumberOfDetectorsExpected <> 1 Then
                    iLine = iLine + 1
                    asText(iLine) = vbTab & vbTab & fraDetector01.Text & " 2" & F_BOLD

                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector02(FLT_DETECTOR_FAULT), .ErrorFlagsDetectorSaved02(FLT_DETECTOR_FAULT), lblErrDetectorFault01.Text)
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector02(FLT_PROGRAM_FAULT), .ErrorFlagsDetectorSaved02(FLT_PROGRAM_FAULT), lblErrProgramFault01.Text)
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector02(FLT_DETECTOR_DUSTY), .ErrorFlagsDetectorSaved02(FLT_DETECTOR_DUSTY), lblErrDetectorDusty01.Text)
                    iLine = iLine + 1
                    asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector02(FLT_AIR_PRESSURE), .ErrorFlagsDetectorSaved02(FLT_AIR_PRESSURE), lblErrAirPressure01.Text)
                    If .ErrorFlagsMainboardValid(FLT_DETECTOR_COM_FAULT_2) = True Then
                        iLine = iLine + 1
                        asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_DETECTOR_COM_FAULT_2), .ErrorFlagsMainboardSaved(FLT_DETECTOR_COM_FAULT_2), lblErrDetectorComFault01.Text)
                    End If
                    If .HasAirFlow(1) = True Then
                        iLine = iLine + 1
                        asText(iLine) = GetErrorMessage4Report(.ErrorFlagsDetector02(FLT_AIRFLOW_TOO_LOW), .ErrorFlagsDetectorSaved02(FLT_AIRFLOW_TOO_LOW), lblErrAirflowLimit01.Text)
                    End If
                    If .ErrorFlagsMainboardValid(FLT_MAINBOARD_AIRFLOW_TOOLARGE_1) = True Then
                        iLine = iLine + 1
                        asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOLARGE_1), .ErrorFlagsMainboardSaved(FLT_MAINBOARD_AIRFLOW_TOOLARGE_1), lblErrAirflowTooLarge01.Text)
                    End If
                    If .ErrorFlagsMainboardValid(FLT_MAINBOARD_AIRFLOW_TOOSMALL_1) = True Then
                        iLine = iLine + 1
                        asText(iLine) = GetErrorMessage4Report(.ErrorFlagsMainboard(FLT_MAINBOARD_AIRFLOW_TOOSMALL_1), .ErrorFlagsMainboardSaved(FLT_MAINBOARD_AIRFLOW_TOOSMALL_1), lblErrAirflowTooSmall01.Text)
                    End If
                End If
                iLine = iLine + 1
                asText(iLine) = LIN

                ' A 2 x 2 table is passed along with the text. Each row pairs a literal string
                ' with F_ITAL, for the report viewer to use.
                ReDim arrShowAsTable(1, 1)
                arrShowAsTable(0, 0) = "TOP·SENS"
                arrShowAsTable(0, 1) = F_ITAL
                arrShowAsTable(1, 0) = "PRO·SENS"
                arrShowAsTable(1, 1) = F_ITAL

                ' zur Anzeige geben
                RaiseEvent evShowRtxReport(MnuReportToolStripMenuItem.Text, .DeviceSaveName, asText, arrShowAsTable)
            End With
        Catch ex As Exception

        End Try
        ' Reached after both normal completion and a swallowed exception, so the dialog is
        ' disposed in either case.
        objCommentDialog.Dispose()

    End Sub
    ''' <summary>
    ''' Maps the pair (active, saved) to two tab-separated marks in front of the text, in the same
    ''' column order as the legend header. For example, active True and saved False gives "X", tab,
    ''' "-", tab, the error text. False and False gives "-", tab, "-", tab, the text.
    ''' </summary>
    Private Function GetErrorMessage4Report(bErrActually As Boolean, bErrSaved As Boolean, sErrText As String) As String

        If bErrActually = True And bErrSaved = True Then
            GetErrorMessage4Report = "X" & vbTab & "X" & vbTab & sErrText
        ElseIf bErrActually = True Then
            GetErrorMessage4Report = "X" & vbTab & "-" & vbTab & sErrText
        ElseIf bErrSaved = True Then
            GetErrorMessage4Report = "-" & vbTab & "X" & vbTab & sErrText
        Else
            GetErrorMessage4Report = "-" & vbTab & "-" & vbTab & sErrText
        End If

    End Function
    Private Sub MnuCOMPortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click

        RaiseEvent evCOMPort()

    End Sub
    Private Sub MnuLanguageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click

        ' Sends a byte array with indices 0 to 16. Indices 4 to 12 and 14 to 16 are filled with
        ' the values shown. Indices 0 to 3 and 13 stay 0. How the values are read is up to the
        ' evLanguage handler.
        Dim arrEntries() As Byte
        ReDim arrEntries(16)
        arrEntries(4) = 6
        arrEntries(5) = 7
        arrEntries(6) = 8
        arrEntries(7) = 9
        arrEntries(8) = 10
        arrEntries(9) = 11
        arrEntries(10) = 12
        arrEntries(11) = 13
        arrEntries(12) = 14
        arrEntries(14) = 16
        arrEntries(15) = 17
        arrEntries(16) = 18
        RaiseEvent evLanguage(arrEntries)

    End Sub
    Private Sub MnuCelsiusToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click

        ' The two temperature items act as a radio pair: checking one unchecks the other. The
        ' event is raised before the labels are rewritten.
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False
        RaiseEvent evSetTemperature(0)
        ' Celsius values are formatted with one decimal. For example, 21.46 becomes "21.5",
        ' followed by the localized unit text.
        lblTemperature01.Text = Format(mclsM06HTTSData.Temperature(0), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE)
        lblTemperature02.Text = Format(mclsM06HTTSData.Temperature(1), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE)

    End Sub
    Private Sub MnuFahrenheitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click

        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True
        RaiseEvent evSetTemperature(1)
        ' Fahrenheit text comes from mclsCR.Celsius2Fahrenheit applied to the stored Celsius
        ' value, with the argument 1, plus the Fahrenheit unit label. The stored data itself is
        ' not changed.
        lblTemperature01.Text = mclsCR.Celsius2Fahrenheit(mclsM06HTTSData.Temperature(0), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE_F)
        lblTemperature02.Text = mclsCR.Celsius2Fahrenheit(mclsM06HTTSData.Temperature(1), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_TEMPERATURE_F)

    End Sub
    Private Sub MnuMetricToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuMetricToolStripMenuItem.Click

        ' Metric and Imperial form a radio pair. evSetUnit receives 1 for this item and 2 for the
        ' Imperial item.
        MnuMetricToolStripMenuItem.Checked = True
        MnuImperialToolStripMenuItem.Checked = False

        RaiseEvent evSetUnit(1)

        ' A smoke level of NaN shows the localized "undefined" text instead of a number. Otherwise
        ' "#0.000" gives three decimals, so 0.1234 becomes "0.123".
        If Single.IsNaN(mclsM06HTTSData.SmokeLevel(0)) = False Then
            lblSmokelevel01.Text = Format(mclsM06HTTSData.SmokeLevel(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
        Else
            lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
        End If
        ' Sensitivity is formatted without a NaN check. The graph scale labels lblGraph01_10 and
        ' lblGraph03_10 are copied from the sensitivity labels, so they always show the same text.
        lblSensitivity01.Text = Format(mclsM06HTTSData.Sensitivity(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
        lblGraph01_10.Text = lblSensitivity01.Text
        If Single.IsNaN(mclsM06HTTSData.SmokeLevel(1)) = False Then
            lblSmokelevel02.Text = Format(mclsM06HTTSData.SmokeLevel(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
        Else
            lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
        End If
        lblSensitivity02.Text = Format(mclsM06HTTSData.Sensitivity(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL)
        lblGraph03_10.Text = lblSensitivity02.Text

    End Sub
    Private Sub MnuImperialToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuImperialToolStripMenuItem.Click

        MnuMetricToolStripMenuItem.Checked = False
        MnuImperialToolStripMenuItem.Checked = True

        RaiseEvent evSetUnit(2)

        If Single.IsNaN(mclsM06HTTSData.SmokeLevel(0)) = False Then
            ' Imperial values go through mclsCR.ObsConverter with False, and the OBS unit label is
            ' used instead of the metric one. NaN handling is the same as in the metric handler.
            lblSmokelevel01.Text = mclsCR.ObsConverter(mclsM06HTTSData.SmokeLevel(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
        Else
            lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
        End If
        lblSensitivity01.Text = mclsCR.ObsConverter(mclsM06HTTSData.Sensitivity(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
        lblGraph01_10.Text = lblSensitivity01.Text
        If Single.IsNaN(mclsM06HTTSData.SmokeLevel(1)) = False Then
            lblSmokelevel02.Text = mclsCR.ObsConverter(mclsM06HTTSData.SmokeLevel(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
        Else
            lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & conDEVICE_UNDEFINED)
        End If
        lblSensitivity02.Text = mclsCR.ObsConverter(mclsM06HTTSData.Sensitivity(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & conDEVICE_SMOKE_LEVEL_OBS)
        lblGraph03_10.Text = lblSensitivity02.Text

    End Sub
    Private Sub MnuInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click

        Dim sVersion As String = Me.ProductVersion
        Dim iLenVersion As Integer

        Try
            iLenVersion = sVersion.LastIndexOf(".")
            sVersion = sVersion.Substring(0, iLenVersion)
        Catch ex As Exception

        End Try
        RaiseEvent evShowInfo(mclsM06HTTSData.DeviceName, "V" & sVersion)

    End Sub
    Private Sub MnuLoggerShowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuLoggerShowToolStripMenuItem.Click

        ' The logger window is handled by the event's receiver.
        RaiseEvent evShowLogger()

    End Sub


    ''' <summary>
    ''' Every repaint of picGraph01 is delegated to mclsGraph01.BargraphPaint with its own
    ''' BargraphPercentValue. Updating the bar means changing that value and then invalidating the
    ''' picture box.
    ''' </summary>
    Private Sub picGraph01_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles picGraph01.Paint

        With mclsGraph01
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With

    End Sub

End Class
