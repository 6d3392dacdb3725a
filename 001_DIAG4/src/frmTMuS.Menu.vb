' Handles the context menu of this device window: closing, saving and loading device files,
' picking interface, language, temperature and length units, searching for other devices, the EN54
' check, and building a printable report. The report handler reads the current label texts and the
' flags in gclsTMuSData and writes one tab-separated row after another into a string array. It
' calls GetErrorMessage4Report once for each error slot to turn that slot's flags into a row, then
' passes the finished array to frmReportRTX. Most settings handlers first call
' CheckDialogSettingsOpen and stop if it returns True. Unit and temperature choices are stored
' through frmMain methods.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmTMuS
    Inherits System.Windows.Forms.Form

#Region "Context Menu"
    ''' <summary>
    ''' Closes the window; FormClosing asks first while a settings page is in user mode, and
    ''' FormClosed ends the program.
    ''' </summary>
    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the XML file of SaveXMLData under a name the user picks, preset as AutoSaveXML names
    ''' it (MultiSens_serial_yyyyMMdd.di4) in the autosave folder.
    ''' </summary>
    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSaveToolStripMenuItem.Click
        ' The Using block disposes the dialog on both paths; Cancel only closes it, and nothing is
        ' written.
        Using dlgSave As New SaveFileDialog
            dlgSave.InitialDirectory = My.Forms.frmMain.gsDiag4UserDirAutoSave
            ' The file name is built from the current serial and today's date, so serial 4711
            ' gives "MultiSens_4711_" followed by an eight-digit date and ".di4"; the user can
            ' still edit it before confirming.
            dlgSave.FileName = "MultiSens" & "_" & CStr(gclsTMuSData.SerialNumber) & "_" & Format(Now, "yyyyMMdd") & ".di4"
            dlgSave.Filter = "DIAG4 (*.di4)|*.di4"
            If dlgSave.ShowDialog() = DialogResult.OK Then
                SaveXMLData(dlgSave.FileName, False)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Passes an empty string to frmMain.LoadDeviceDataFile, which does all the loading.
    ''' </summary>
    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click
        frmMain.LoadDeviceDataFile("")
    End Sub

    ''' <summary>
    ''' Builds the report in strReportBody one row per slot, with tabs between columns and the
    ''' F_BOLD marker appended to section titles. Optional device features add or skip rows, and
    ''' each error section is dropped when it has no errors. The finished array is shown in
    ''' frmReportRTX. The build only runs if no settings dialog is open and the comment dialog ends
    ''' with OK.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click
        Dim Index As Integer

        Dim strReportFile As String
        Dim vntReportCaption As Object
        Dim strErrorState As String
        ' Besides holding the label length for line wrapping, this variable later stores the index
        ' of each error section's header, so the code can tell whether any error rows were added
        ' after it.
        Dim iLenPatternRelayModulD As Integer
        Dim iBlankPosition As Integer
        Dim strLine1 As String
        Dim strLine2 As String

        ' There are 151 base slots (0 to 150) plus one per listed pattern, and unused slots stay
        ' Nothing. Long pattern lists raise the row count, so the size grows with them.
        Dim strReportBody(0 To 150 + lstPatternIllusion.Items.Count + lstPatternFire.Items.Count) As String

        Dim blnMainboardFault As Boolean
        Dim blnMainboardActually As Boolean
        Dim blnMainboardSaved As Boolean

        ' When CheckDialogSettingsOpen returns True, no comment dialog is shown and no report is
        ' built.
        If CheckDialogSettingsOpen() Then Exit Sub

        ' Any other dialog result, such as Cancel, leaves the whole report unbuilt.
        If frmReportComment.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Try

                With gclsTMuSData
                    ' Every row is added by first raising Index and then assigning, so starting at
                    ' -1 puts the first row in slot 0. After each step, Index points at the last
                    ' row filled.
                    Index = -1 'dimensions runtime array

                    ' Each comment field adds a row only if it holds text. With both empty, the
                    ' report starts directly at the LIN separator.
                    If (frmReportComment.txtComment1.Text <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = frmReportComment.txtComment1.Text
                    End If

                    If (frmReportComment.txtComment2.Text <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = frmReportComment.txtComment2.Text
                    End If

                    'row line
                    Index = Index + 1
                    strReportBody(Index) = LIN

                    'row device name
                    Index = Index + 1
                    ' This device title block is repeated at the end of the report, after the last
                    ' section.
                    strReportBody(Index) = .DeviceName & F_BOLD
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row: serial number, programmed on date
                    Index = Index + 1
                    strReportBody(Index) = lblSerialDeviceD.Text & vbTab & lblSerialDevice.Text
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row: current time stamp from TMuS
                    Index = Index + 1
                    ' This row shows the PC clock at report time. The next row shows the device
                    ' time stamp, so a reader can compare the two.
                    strReportBody(Index) = maText(168) & vbTab & CStr(Now)
                    'row: actually time stamp from TMuS, the last contact
                    Index = Index + 1
                    strReportBody(Index) = fraStatus.Text & vbTab & CStr(.DeviceTimeStamp)
                    'row line
                    Index = Index + 1
                    strReportBody(Index) = LIN

                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row main tab
                    Index = Index + 1
                    strReportBody(Index) = TabPage1.Text & F_BOLD
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row smokelevel
                    Index = Index + 1
                    strReportBody(Index) = fraSmokelevel.Text & vbTab & lblSmokelevel.Text
                    'row airflow
                    If .DeviceHasAirflowMonitoring = True Then
                        Index = Index + 1
                        strReportBody(Index) = fraAirFlow.Text & vbTab & lblAirFlow01.Text & " " & "(" & lblAirFlow_ms.Text & ", " & lblTemperature.Text & ")"
                    End If
                    'row detector state
                    Index = Index + 1
                    strReportBody(Index) = fraDetectorState01.Text & vbTab & lblDetectorState01.Text
                    'row power supply
                    Index = Index + 1
                    strReportBody(Index) = lblPowerSupplyD.Text & vbTab & lblPowerSupply.Text
                    'row pattern detection
                    If .DeviceHasPatternDetection = True And .AdjPatternDetectionPerm = True Then
                        Index = Index + 1
                        strReportBody(Index) = fraAnalysis.Text & vbTab & lblAnalysis.Text
                    End If
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row alarm relay
                    If .RelayStateAlarm = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblRelayAlarmMain.Text & vbTab & "X"
                    Else
                        Index = Index + 1
                        strReportBody(Index) = lblRelayAlarmMain.Text & vbTab & "-"
                    End If
                    'row pre alarm led
                    If .DeviceHasPreAlarm = True Then
                        ' On devices with a pre-alarm, this row shows "X" only when LedPreAlarm
                        ' equals exactly 3. Any other value gives "-". Devices without the feature
                        ' get no row at all.
                        If .LedPreAlarm = 3 Then
                            Index = Index + 1
                            strReportBody(Index) = lblAlarmPreLevel.Text & vbTab & "X"
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblAlarmPreLevel.Text & vbTab & "-"
                        End If
                    End If
                    'row info alarm led
                    If .DeviceHasInfoAlarm = True Then
                        If .LedInfoAlarm = 3 Then
                            Index = Index + 1
                            strReportBody(Index) = lblAlarmInfoLevel.Text & vbTab & "X"
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblAlarmInfoLevel.Text & vbTab & "-"
                        End If
                    End If
                    'row signal relay
                    If .DeviceHasPatternDetection = True And .AdjPatternDetectionPerm = True Then
                        If .RelayStateIllusion = True Then
                            Index = Index + 1
                            strReportBody(Index) = lblRelaySignal.Text & vbTab & "X"
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblRelaySignal.Text & vbTab & "-"
                        End If
                    End If
                    'row fault relay
                    If .RelayStateFault = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblRelayFault.Text & vbTab & "X"
                    Else
                        Index = Index + 1
                        strReportBody(Index) = lblRelayFault.Text & vbTab & "-"
                    End If
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""

                    'row detector tab
                    Index = Index + 1
                    strReportBody(Index) = TabPage4.Text & F_BOLD
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row sensitivity
                    Index = Index + 1
                    strReportBody(Index) = lblSensitivityD.Text & vbTab & lblSensitivity.Text & " " & lblSensitivityU.Text
                    'row delay
                    Index = Index + 1
                    strReportBody(Index) = lblAlarmDelayD.Text & vbTab & lblAlarmDelay.Text & " " & lblAlarmDelayU.Text
                    'row analysis
                    If .DeviceHasPatternDetection = True And .AdjPatternDetectionPerm = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblAnalysisLevelD.Text & vbTab & lblAnalysisLevel.Text & " " & lblAnalysisLevelU.Text
                    End If
                    'row airflow threshold
                    If .DeviceHasAirflowMonitoring = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblAirflowThresholdD.Text & vbTab & lblAirflowThreshold.Text & " " & lblAirflowThresholdU.Text
                    End If
                    'row fault delay
                    If .DeviceHasAirflowMonitoring = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblFaultDelayD.Text & vbTab & lblFaultDelayMinutes.Text & " " & lblFaultDelayMinutesU.Text & " " & lblFaultDelaySeconds.Text & " " & lblFaultDelaySecondsU.Text
                    End If
                    'row fault latch
                    If .DeviceHasAirflowMonitoring = True Then
                        ' The on/off value is read from the checkbox on the form, not from
                        ' gclsTMuSData. maText(195) is used when it is checked and maText(196)
                        ' when it is not. The logic-sens and dynamic airflow rows below work the
                        ' same way.
                        If chkFaultLatch.Checked = True Then
                            Index = Index + 1
                            strReportBody(Index) = lblFaultLatchD.Text & vbTab & maText(195)
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblFaultLatchD.Text & vbTab & maText(196)
                        End If
                    End If
                    'row pattern relay modul
                    If .DeviceHasPatternDetection = True And .AdjPatternDetectionPerm = True Then
                        ' Labels longer than 25 characters are split at the last space within
                        ' their first 25 characters. Example: a 32-character label with that space
                        ' at position 20 gives strLine1 = characters 0 to 19 and strLine2 =
                        ' characters 21 to 31 (32 - 20 - 1 = 11 characters).
                        iLenPatternRelayModulD = lblPatternRelayModulD.Text.Length()
                        If iLenPatternRelayModulD > 25 Then
                            iBlankPosition = lblPatternRelayModulD.Text.Substring(0, 25).LastIndexOf(" ")
                            ' LastIndexOf returns -1 when there is no space, and 0 when there is
                            ' only a leading space. Both cases fall to the Else branch: strLine1
                            ' becomes "" and the whole label moves to the second row.
                            If iBlankPosition > 0 Then
                                strLine1 = lblPatternRelayModulD.Text.Substring(0, iBlankPosition)
                                strLine2 = lblPatternRelayModulD.Text.Substring(iBlankPosition + 1, iLenPatternRelayModulD - iBlankPosition - 1)
                            Else
                                strLine1 = ""
                                strLine2 = lblPatternRelayModulD.Text
                            End If
                            ' Both branches add two rows, a first row with no value and a second
                            ' row with the rest of the label and the value. Only the value text
                            ' differs between them.
                            If chkPatternRelayModul.Checked = True Then
                                Index = Index + 1
                                strReportBody(Index) = strLine1
                                Index = Index + 1
                                strReportBody(Index) = strLine2 & vbTab & maText(195)
                            Else
                                Index = Index + 1
                                strReportBody(Index) = strLine1
                                Index = Index + 1
                                strReportBody(Index) = strLine2 & vbTab & maText(196)
                            End If
                        Else
                            If chkPatternRelayModul.Checked = True Then
                                Index = Index + 1
                                strReportBody(Index) = lblPatternRelayModulD.Text & vbTab & maText(195)
                            Else
                                Index = Index + 1
                                strReportBody(Index) = lblPatternRelayModulD.Text & vbTab & maText(196)
                            End If
                        End If
                    End If
                    'row logic sens
                    If .DeviceHasLogicSens = True Then
                        If chkLogicSens.Checked = True Then
                            Index = Index + 1
                            strReportBody(Index) = lblLogicSensD.Text & vbTab & maText(195)
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblLogicSensD.Text & vbTab & maText(196)
                        End If
                    End If

                    'row dyn airflow
                    If .DeviceHasDynAirflowMonitoring = True Then
                        If chkDynamicAirflow.Checked = True Then
                            Index = Index + 1
                            strReportBody(Index) = lblDynamicAirflowD.Text & vbTab & maText(195)
                        Else
                            Index = Index + 1
                            strReportBody(Index) = lblDynamicAirflowD.Text & vbTab & maText(196)
                        End If
                    End If

                    'row fan levels
                    If .DeviceHasAirflowMonitoring = True Then
                        Index = Index + 1
                        strReportBody(Index) = lblFanLevelD.Text & vbTab & lblFanLevel.Text
                        ' Geo height and air pressure rows are added only when
                        ' PressureSensorAvailable equals 0. Any other value skips both rows, and
                        ' the fan level row is still written.
                        If .PressureSensorAvailable = 0 Then
                            'row geo height
                            Index = Index + 1
                            strReportBody(Index) = lblGeoHeightD.Text & vbTab & lblGeoHeight.Text & " " & lblGeoHeightU.Text
                            'row air pressure
                            Index = Index + 1
                            strReportBody(Index) = lblAirPressureD.Text & vbTab & lblAirPressure.Text & " " & lblAirPressureU.Text
                        End If
                    End If
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""

                    'row error tab
                    Index = Index + 1
                    strReportBody(Index) = TabPage2.Text & F_BOLD
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row error legend
                    Index = Index + 1
                    ' These three rows form a column header for the error lines below. The active
                    ' legend comes first, then "|" tab plus the saved legend, then "|" tab "|",
                    ' which lines up with the first two columns of each error row.
                    strReportBody(Index) = lblErrActLegend.Text
                    Index = Index + 1
                    strReportBody(Index) = "|" & vbTab & lblErrSavLegend.Text
                    Index = Index + 1
                    strReportBody(Index) = "|" & vbTab & "|"
                    'row board errors
                    Index = Index + 1
                    ' The mainboard section header and its closing blank row are always written,
                    ' even if no error rows follow. This is unlike the detector and airflow
                    ' sections.
                    strReportBody(Index) = vbTab & vbTab & fraMessagesMainboard.Text & F_BOLD
                    ' The report lists errors in the order of these calls, not in slot number
                    ' order: 24, 1, 0, 2, then the merged 25/26 row, then 7, 3, 6, 5, 4.
                    strErrorState = GetErrorMessage4Report(24)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(1)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(0)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(2)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If

                    ' only to initialize them
                    blnMainboardFault = False
                    blnMainboardActually = False
                    blnMainboardSaved = False

                    ' Slots 25 and 26 share one label, so they are merged into a single row by
                    ' OR-ing their flags. Example: if 25 is valid and only active, and 26 is valid
                    ' and only saved, the row becomes "X" tab "X". If neither slot is valid, no
                    ' row is written.
                    If .ErrComMainValid(25) = True Then
                        blnMainboardFault = True ' one error exists
                        If .ErrComMainActually(25) = True Then
                            blnMainboardActually = True
                        End If
                        If .ErrComMainSaved(25) = True Then
                            blnMainboardSaved = True
                        End If
                    End If

                    If .ErrComMainValid(26) = True Then
                        blnMainboardFault = True ' one error exists
                        If .ErrComMainActually(26) = True Then
                            blnMainboardActually = True
                        End If
                        If .ErrComMainSaved(26) = True Then
                            blnMainboardSaved = True
                        End If
                    End If

                    ' A valid slot with neither the active nor the saved flag set still gets a
                    ' row, marked "-" tab "-". This matches what GetErrorMessage4Report produces
                    ' for single slots.
                    If blnMainboardFault = True Then
                        If blnMainboardActually = True And blnMainboardSaved = True Then
                            Index = Index + 1
                            strReportBody(Index) = "X" & vbTab & "X" & vbTab & lblErrMainboard10.Text
                        ElseIf blnMainboardActually = True Then
                            Index = Index + 1
                            strReportBody(Index) = "X" & vbTab & "-" & vbTab & lblErrMainboard10.Text
                        ElseIf blnMainboardSaved = True Then
                            Index = Index + 1
                            strReportBody(Index) = "-" & vbTab & "X" & vbTab & lblErrMainboard10.Text
                        Else
                            Index = Index + 1
                            strReportBody(Index) = "-" & vbTab & "-" & vbTab & lblErrMainboard10.Text
                        End If
                    End If

                    strErrorState = GetErrorMessage4Report(7)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(3)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(6)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(5)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(4)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    Index = Index + 1
                    strReportBody(Index) = ""

                    'row detector errors
                    Index = Index + 1
                    strReportBody(Index) = vbTab & vbTab & fraMessagesDetector.Text & F_BOLD
                    ' Records the header's index for the empty-section test below. Example: header
                    ' at 70 and no detector errors means Index is still 70, so slot 70 is set to
                    ' Nothing and Index drops to 69; the next header then overwrites slot 70. With
                    ' errors in slots 71 and 72, a blank row goes into 73 instead.
                    iLenPatternRelayModulD = Index
                    strErrorState = GetErrorMessage4Report(8)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(9)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(12)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(10)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(11)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If

                    'always at least one empty line will be written
                    If Index = iLenPatternRelayModulD Then
                        'no errors, don't count empty line
                        strReportBody(Index) = Nothing
                        ' Stepping back here removes the header row itself, not only the blank
                        ' row, so a section with no errors is left out of the report entirely.
                        Index = Index - 1
                    Else
                        Index = Index + 1
                        strReportBody(Index) = ""
                    End If

                    'row airflow module errors
                    Index = Index + 1
                    strReportBody(Index) = vbTab & vbTab & fraMessagesAirflowModule.Text & F_BOLD
                    ' The airflow module section uses the same header-index test as the detector
                    ' section. Its rows also follow the call order shown, not slot order.
                    iLenPatternRelayModulD = Index
                    strErrorState = GetErrorMessage4Report(16)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(17)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(23)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(18)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(19)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(22)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(15)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(20)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    strErrorState = GetErrorMessage4Report(21)
                    If (strErrorState <> "") Then
                        Index = Index + 1
                        strReportBody(Index) = strErrorState
                    End If
                    'always at least one empty line will be written
                    If Index = iLenPatternRelayModulD Then
                        'no errors, don't count empty line
                        strReportBody(Index) = Nothing
                        Index = Index - 1
                    Else
                        Index = Index + 1
                        strReportBody(Index) = ""
                    End If


                    'row software tab
                    Index = Index + 1
                    strReportBody(Index) = TabPage3.Text & F_BOLD
                    'row software head
                    Index = Index + 1
                    ' The three leading tabs move the column titles past the label column, so they
                    ' line up with the software, serial and parameter values below.
                    strReportBody(Index) = vbTab & vbTab & vbTab & lblSoftwareHead.Text & vbTab & lblSerialHead.Text & vbTab & lblParameterPatternHead.Text
                    'row empty
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'row mainboard
                    Index = Index + 1
                    ' The mainboard takes two rows. The second row has "-" for software and
                    ' serial, and holds only the fan parameter marked "(2)" below the mainboard
                    ' parameter marked "(1)".
                    strReportBody(Index) = lblSoftwareMainboardLeg.Text & vbTab & lblSoftwareMainboard.Text & vbTab & lblSerialMainboard.Text & vbTab & lblParameterMainboard.Text & " " & "(1)"
                    Index = Index + 1
                    strReportBody(Index) = vbTab & vbTab & vbTab & "-" & vbTab & "-" & vbTab & lblParameterFan.Text & " " & "(2)"
                    'row detector
                    If .Cmd02_NumberOfModules > 0 Then
                        Index = Index + 1
                        strReportBody(Index) = lblSoftwareDetectorLeg.Text & vbTab & lblSoftwareDetector.Text & vbTab & lblSerialDetector.Text & vbTab & lblParameterDetector.Text
                    End If
                    'row airflow module
                    If .Cmd02_NumberOfModules > 1 Then
                        Index = Index + 1
                        strReportBody(Index) = lblSoftwareAirflowModuleLeg.Text & vbTab & lblSoftwareAirflowModule.Text & vbTab & lblSerialAirflowModule.Text & vbTab & lblParameterAirflowModule.Text
                    End If
                    'row relay module 1
                    If .RelayModuleCount > 0 Then
                        Index = Index + 1
                        strReportBody(Index) = TabPage5.Text & vbTab & lblSoftwareRelaisModule01.Text & vbTab & lblSerialRelaisModule01.Text & vbTab & "-"
                    End If
                    'row relay module 2
                    If .RelayModuleCount > 1 Then
                        Index = Index + 1
                        strReportBody(Index) = TabPage6.Text & vbTab & lblSoftwareRelaisModule02.Text & vbTab & lblSerialRelaisModule02.Text & vbTab & "-"
                    End If
                    'row relay module 3
                    If .RelayModuleCount > 2 Then
                        Index = Index + 1
                        strReportBody(Index) = TabPage7.Text & vbTab & lblSoftwareRelaisModule03.Text & vbTab & lblSerialRelaisModule03.Text & vbTab & "-"
                    End If
                    'row relay module 4
                    If .RelayModuleCount > 3 Then
                        Index = Index + 1
                        strReportBody(Index) = TabPage8.Text & vbTab & lblSoftwareRelaisModule04.Text & vbTab & lblSerialRelaisModule04.Text & vbTab & "-"
                    End If
                    'row zero line
                    Index = Index + 1
                    strReportBody(Index) = ""
                    'pattern counting
                    If .DeviceHasPatternDetection = True And .AdjPatternDetectionPerm = True Then
                        'row pattern available
                        Index = Index + 1
                        ' The whole pattern block shares the two-flag test. The list rows below it
                        ' are the reason the array size grows with the item counts of both lists.
                        strReportBody(Index) = fraPatternAvailable.Text & F_BOLD
                        'row empty
                        Index = Index + 1
                        strReportBody(Index) = ""
                        'row pattern counting
                        Index = Index + 1
                        strReportBody(Index) = lblParameterPatternHead.Text & vbTab & lblParameterPattern.Text

                        'row empty
                        Index = Index + 1
                        strReportBody(Index) = ""

                        'row pattern illusionen, fire
                        If lstPatternIllusion.Items.Count > 0 Then
                            Index = Index + 1
                            strReportBody(Index) = lblPatternIllusionHead.Text & vbTab & lstPatternIllusion.Items(0).ToString ' item 0 from pattern listarray
                            ' The loop runs from 1 because item 0 is already written. With a
                            ' single item, the range 1 To 0 is empty and the loop body does not
                            ' run.
                            For Index2 As Integer = 1 To lstPatternIllusion.Items.Count - 1
                                Index = Index + 1
                                strReportBody(Index) = vbTab & vbTab & vbTab & lstPatternIllusion.Items(Index2).ToString
                            Next
                            Index = Index + 1
                            strReportBody(Index) = ""
                        End If
                        If lstPatternFire.Items.Count > 0 Then
                            Index = Index + 1
                            strReportBody(Index) = lblPatternFireHead.Text & vbTab & lstPatternFire.Items(0).ToString ' item 0 from pattern listarray
                            For Index2 As Integer = 1 To lstPatternFire.Items.Count - 1
                                Index = Index + 1
                                strReportBody(Index) = vbTab & vbTab & vbTab & lstPatternFire.Items(Index2).ToString
                            Next
                            Index = Index + 1
                            strReportBody(Index) = ""
                        End If
                        'ende fire
                    End If
                    'name + serial
                    Index = Index + 1
                    ' The closing block repeats the device title and serial rows without the user
                    ' comments. Now is read again here, so this time can differ slightly from the
                    ' one in the header.
                    strReportBody(Index) = LIN
                    Index = Index + 1
                    strReportBody(Index) = .DeviceName & F_BOLD
                    Index = Index + 1
                    strReportBody(Index) = ""
                    Index = Index + 1
                    strReportBody(Index) = lblSerialDeviceD.Text & vbTab & lblSerialDevice.Text
                    Index = Index + 1
                    strReportBody(Index) = ""
                    Index = Index + 1
                    strReportBody(Index) = maText(168) & vbTab & CStr(Now)
                    Index = Index + 1
                    strReportBody(Index) = fraStatus.Text & vbTab & CStr(.DeviceTimeStamp)
                    Index = Index + 1
                    strReportBody(Index) = LIN

                    ' format is a one-row table of two entries. It pairs the text "MULTI·SENS"
                    ' with the F_ITAL marker and is passed to DataIn next to the body. Index gets
                    ' reused here, and strReportBody is already complete.
                    Dim format(0, 1) As String
                    Index = 0 'reset runtime array
                    format(Index, 0) = "MULTI·SENS"
                    format(Index, 1) = F_ITAL
                    Index = Index + 1

                    Dim ColumnsWidth() As Integer
                    ' Five fixed column widths are passed alongside the tab-separated rows.
                    ColumnsWidth = New Integer() {20, 40, 220, 330, 440}

                    ' The whole array is passed, including trailing slots that are still Nothing
                    ' and any slots cleared by the empty-section test. The menu item text serves
                    ' as the caption, and DeviceSaveName is passed alongside it.
                    frmReportRTX.DataIn(MnuReportToolStripMenuItem.Text, .DeviceSaveName, strReportBody, format, ColumnsWidth)
                    frmReportRTX.ShowDialog()
                    ' The dialog is disposed after its modal run ends, so the next report uses a
                    ' newly created default instance of frmReportRTX.
                    frmReportRTX.Dispose()
                End With
            Catch excpErr As Exception
            End Try
            strReportFile = F_UNLI
            vntReportCaption = F_CENT
        End If
    End Sub
    ''' <summary>
    ''' Turns one error slot into a report row of the form A, tab, S, tab, text. A is "X" when
    ''' ErrComMainActually is True and S is "X" when ErrComMainSaved is True; otherwise each is "-".
    ''' It returns "" for an index outside 0 to 31, for a slot where ErrComMainValid is False, or
    ''' when an exception is caught. Callers test for "" to skip the row.
    ''' </summary>
    Private Function GetErrorMessage4Report(ByVal iArrayIndex As Integer) As String

        ' to get deleayed error msg
        ' a. put error into save to report

        Dim strMessageState As String
        Dim Index As Integer

        strMessageState = "" ' return value = empty
        ' The 0 to 31 range matches the 32-entry text table below. The check runs before any flag
        ' array is read, so for example 32 returns "" without reading ErrComMainValid.
        If iArrayIndex < 0 Or iArrayIndex > 31 Then
            GetErrorMessage4Report = strMessageState
            Exit Function
        End If

        Try
            ' The table is rebuilt from the current label texts on every call, so label changes
            ' such as a language switch show up in the next report. Slots 13, 14 and 27 to 31 keep
            ' the maText(148) default.
            Dim strErrorMessages(31) As String
            With gclsTMuSData
                ' init as X
                For Index = 0 To strErrorMessages.GetUpperBound(0)
                    strErrorMessages(Index) = maText(148)
                Next Index

                ' change as defined
                strErrorMessages(0) = lblErrMainboard01.Text
                ' Slot numbers do not follow the label suffixes. Slot 1 uses lblErrMainboard03
                ' while slot 3 uses lblErrMainboard02, so look up a label's slot here before
                ' changing it.
                strErrorMessages(1) = lblErrMainboard03.Text
                strErrorMessages(2) = lblErrMainboard04.Text

                strErrorMessages(3) = lblErrMainboard02.Text
                strErrorMessages(4) = lblErrMainboard05.Text
                strErrorMessages(5) = lblErrMainboard06.Text
                strErrorMessages(6) = lblErrMainboard07.Text
                strErrorMessages(7) = lblErrMainboard09.Text

                strErrorMessages(8) = lblErrDetector01.Text
                strErrorMessages(9) = lblErrDetector02.Text

                strErrorMessages(10) = lblErrDetector03.Text
                strErrorMessages(11) = lblErrDetector05.Text
                strErrorMessages(12) = lblErrDetector04.Text

                strErrorMessages(15) = lblErrAirflow09.Text
                strErrorMessages(16) = lblErrAirflow01.Text
                strErrorMessages(17) = lblErrAirflow02.Text
                strErrorMessages(18) = lblErrAirflow03.Text
                strErrorMessages(19) = lblErrAirflow04.Text
                strErrorMessages(20) = lblErrAirflow05.Text
                strErrorMessages(21) = lblErrAirflow06.Text
                strErrorMessages(22) = lblErrAirflow07.Text
                strErrorMessages(23) = lblErrAirflow08.Text
                strErrorMessages(24) = lblErrMainboard08.Text

                ' 26 = ERR LOOP
                strErrorMessages(25) = lblErrMainboard10.Text
                ' Slots 25 and 26 share their text. The report handler merges these two slots
                ' itself and does not call this function for them.
                strErrorMessages(26) = lblErrMainboard10.Text

                'fill actualyy flag to display TAB
                If .ErrComMainValid(iArrayIndex) = True Then
                    ' Example: slot 8 valid, active True, saved False returns "X" tab "-" tab
                    ' followed by lblErrDetector01's text. A valid slot with neither flag set
                    ' returns "-" tab "-" tab text, not "".
                    If .ErrComMainActually(iArrayIndex) = True And .ErrComMainSaved(iArrayIndex) = True Then
                        strMessageState = "X" & vbTab & "X" & vbTab & strErrorMessages(iArrayIndex)
                    ElseIf .ErrComMainActually(iArrayIndex) = True Then
                        strMessageState = "X" & vbTab & "-" & vbTab & strErrorMessages(iArrayIndex)
                    ElseIf .ErrComMainSaved(iArrayIndex) = True Then
                        strMessageState = "-" & vbTab & "X" & vbTab & strErrorMessages(iArrayIndex)
                    Else
                        strMessageState = "-" & vbTab & "-" & vbTab & strErrorMessages(iArrayIndex)
                    End If
                End If
            End With
        Catch excpErr As Exception
            ' do nothing yet
        End Try

        ' If the array set-up above fails, strMessageState still holds the "" set at the start, so
        ' the caller skips the row.
        GetErrorMessage4Report = strMessageState
    End Function
    ''' <summary>
    ''' Passes the interface change on to frmMain.ChangeInterface.
    ''' </summary>
    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click

        frmMain.ChangeInterface()

    End Sub
    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click

        Call SelectLanguage()

    End Sub
    ''' <summary>
    ''' Builds a 17-entry byte array, fills entries 1 to 16 with an ascending run of values and
    ''' leaves entry 0 at its default, then hands it to frmMain.ChangeLanguageFiltered.
    ''' </summary>
    Private Sub SelectLanguage()
        Dim abytUnsupportedLanguages(16) As Byte

        'only available forms
        abytUnsupportedLanguages(1) = 3
        abytUnsupportedLanguages(2) = 4
        abytUnsupportedLanguages(3) = 5
        abytUnsupportedLanguages(4) = 6
        abytUnsupportedLanguages(5) = 7
        abytUnsupportedLanguages(6) = 8
        abytUnsupportedLanguages(7) = 9
        abytUnsupportedLanguages(8) = 10
        abytUnsupportedLanguages(9) = 11
        abytUnsupportedLanguages(10) = 12
        abytUnsupportedLanguages(11) = 13
        abytUnsupportedLanguages(12) = 14
        abytUnsupportedLanguages(13) = 15
        abytUnsupportedLanguages(14) = 16
        abytUnsupportedLanguages(15) = 17
        abytUnsupportedLanguages(16) = 18

        frmMain.ChangeLanguageFiltered(abytUnsupportedLanguages)

    End Sub
    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        'info about program version

        frmMain.ShowProgramInfo("", DISPLAY_VERSION)

    End Sub
    ''' <summary>
    ''' The two temperature menu items act as a pair: checking one unchecks the other.
    ''' </summary>
    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click
        'change display value from "fahrenheit" to "celsius" and save as default program startet

        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False
        ' The stored temperature is shown with one decimal place and the maText(156) unit text.
        ' Settings code 0 below stands for this Celsius choice.
        lblTemperature.Text = Format(gclsTMuSData.AirflowTemperature, "#0.0") & " " & maText(156)

        'save setting
        Try
            ' Only the saving step is inside Try, so the label and check marks are already updated
            ' even if saving fails.
            frmMain.SettingTemperatureSave(0)
        Catch excpErr As System.Exception
            ' do nothing 
        End Try

    End Sub
    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click
        'change display value from "celsius" to "fahrenheit" and save as default program startet

        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True
        ' The value passes through Celsius2Fahrenheit, so AirflowTemperature is treated as a
        ' Celsius value. No format string is applied here, unlike the Celsius handler. Settings
        ' code 1 below stands for Fahrenheit.
        lblTemperature.Text = Celsius2Fahrenheit(gclsTMuSData.AirflowTemperature) & " " & maText(157)

        'save setting
        Try
            frmMain.SettingTemperatureSave(1)
        Catch excpErr As System.Exception
            ' do nothing 
        End Try

    End Sub
    ''' <summary>
    ''' This handler shows a fixed information message box and does nothing else.
    ''' </summary>
    Private Sub MnuShowLoggerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuShowLoggerToolStripMenuItem.Click
        MessageBox.Show("Under construction", "DIAG4", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub MnuErrorsDetectorModuleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuErrorsDetectorModuleToolStripMenuItem.Click
    End Sub
    Private Sub MnuErrorsAirflowModuleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuErrorsAirflowModuleToolStripMenuItem.Click
    End Sub
    Private Sub MnuErrorsMainboardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuErrorsMainboardToolStripMenuItem.Click
    End Sub

    '--- Sub-Form -----------------------------------------------------------------------------------------
    Private Sub MnuDeviceSearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuDeviceSearchToolStripMenuItem.Click
        ' Opens the device search modally, starting from the current serial. Afterwards it sets
        ' mbytCmdNext to 2 when a different serial was picked, or to 4 when the serial stayed the
        ' same.
        If CheckDialogSettingsOpen() Then Exit Sub
        Dim SerialNumberActual As UInt32

        With frmDeviceSearch 'form
            ' The serial is saved before the dialog opens, because the dialog may change
            ' SerialNumberChoosen and the old value is needed for the comparison below.
            SerialNumberActual = gclsTMuSData.SerialNumber
            .SerialNumberChoosen = gclsTMuSData.SerialNumber
            .DataIn(gclsTMuSData.H18Cmd02)
            ' The flag is raised before ShowDialog and lowered after it, so it reads True for the
            ' whole time the modal search is open.
            mbDeviceSearchIsActive = True
            .ShowDialog()

            ' Only a different serial replaces this form's SerialNumberChoosen and clears
            ' mbLockSerialNumber. Choosing the same device only changes the next command.
            If SerialNumberActual <> .SerialNumberChoosen Then
                SerialNumberChoosen = .SerialNumberChoosen
                mbytCmdNext = 2 ' func_timer_sub1 the next serialnumber
                mbLockSerialNumber = False ' new serialnumber head
            Else
                mbytCmdNext = 4  ' overwrite last serialnumber
            End If
            mbDeviceSearchIsActive = False
        End With

    End Sub
    Private Sub MnuCheckEN54ISO7240ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCheckEN54ISO7240ToolStripMenuItem.Click
        If CheckDialogSettingsOpen() Then Exit Sub
        With gclsTMuSData
            ' Passes the adjusted airflow limit, fault delay and sensitivity to EN54Warning, which
            ' does the check.
            EN54Warning(.AdjAirflowLimit, .AdjFaultDelay, .AdjSensitivity)
        End With
    End Sub
    'convert display values static (! assumes that the utrans file is the same) -----------------------------------
    Private Sub MnuMetricToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMetricToolStripMenuItem.Click
        ' Switches the displayed labels to metric units, unless a settings dialog is open. The two
        ' unit menu items are checked as a pair.
        If CheckDialogSettingsOpen() Then Exit Sub
        MnuMetricToolStripMenuItem.Checked = True
        MnuImperialToolStripMenuItem.Checked = False

        Try
            With gclsTMuSData
                ' The smoke level is shown with three decimal places and the airflow with one.
                ' Both take their units from constants or maText rather than from the device.
                lblSmokelevel.Text = Format(.ObsValue, "#0.000") & " " & UnitPercentPerMeter
                lblAirFlow_ms.Text = Format(.AirflowValue, "#0.0") & " " & maText(188)
                ' AdjSensitivity is assigned to the label text with no explicit conversion, which
                ' Option Strict Off allows.
                lblSensitivity.Text = .AdjSensitivity
                lblSensitivityU.Text = UnitPercentPerMeter
                ' The graph label copies the sensitivity text and unit just set, so it must come
                ' after those two lines.
                lblGraph01_10.Text = lblSensitivity.Text & " " & lblSensitivityU.Text

                lblGeoHeightU.Text = UnitMeter

            End With
            ' save setting
            frmMain.SettingUnitsSave(1)
        Catch excpErr As System.Exception
        End Try
    End Sub

#End Region

End Class
