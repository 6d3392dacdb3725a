Option Strict On

Imports System.Math
Imports CommonRes.clsFault

Partial Public Class frmM08HTTSLSNDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the state of one detector-2 fault bit in its picture box. The active flag is tested
    ''' first, so a fault that is both active and saved is shown as active on yellow. When neither
    ''' flag is set, the active legend image stays on a white background, so only the background
    ''' separates an active fault from no fault.
    ''' </summary>
    Private Sub ShowErrMessagesDetector02(ByRef objErrLabel As System.Windows.Forms.Label, ByRef objErrPictureBox As System.Windows.Forms.PictureBox, ByVal iBitIndex As Integer)

        ' An exception raised while a flag is read, for example for a bit index the flag lookup
        ' does not accept, is caught and dropped. Each branch reads its flags before setting
        ' either property, so the picture box then keeps its previous image and background.
        Try

            With objErrPictureBox

                If mclsM08HTTSLSNData.ErrorFlagsDetector02(iBitIndex) = True Then
                    ' Active wins over saved here, so a fault that is still active never shows the
                    ' saved image, even when it has also been stored.
                    .Image = picErrActLegend.Image
                    .BackColor = Color.Yellow

                ElseIf mclsM08HTTSLSNData.ErrorFlagsDetectorSaved02(iBitIndex) = True Then
                    ' This branch is reached only when the active flag is clear, so the saved
                    ' image appears only for faults that are stored but no longer active.
                    .Image = picErrSavLegend.Image
                    .BackColor = Color.White

                Else
                    .Image = picErrActLegend.Image
                    .BackColor = Color.White

                End If

            End With

        Catch ex As Exception
        End Try

    End Sub

    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click
        ' This form only raises the event for loading. Closing below works the same way; saving is
        ' the one menu action handled here directly.
        RaiseEvent evLoadFile()
    End Sub

    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSaveToolStripMenuItem.Click
        ' The handler adds no error handling of its own around this call, so an exception that
        ' SaveData does not handle propagates out of the menu click.
        SaveData(False)
    End Sub

    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click
        ' The form does not close itself here. It only raises evClose, so the window stays open
        ' unless a subscriber closes or hides it.
        RaiseEvent evClose()
    End Sub

    ''' <summary>
    ''' Builds the report as an array of text rows, one row per printed line, and raises
    ''' evShowRtxReport with it. Nothing is built or raised when the comment dialog is not confirmed
    ''' with OK. Rows are filled in order through rowIndex, cells within a row are separated by
    ''' tabs, and marker constants such as LIN, F_BOLD and F_ITAL are carried in the text. Most
    ''' values are copied from captions already on the form, so the report uses the same units and
    ''' wording as the display.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        ' open frmReportComment
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim revRow(150) As String    ' report rows 0..150 (enough for empty lines in layout for further extension)
        ' rowIndex always holds the index of the last written row. Each row is written as an
        ' increment followed by an assignment. The one row that is extended in place is the relay
        ' fault row further down.
        Dim rowIndex As Integer
        Dim sLabelText1 As String
        Dim sLabelText2 As String
        ' The dialog is created before its result is known and disposed after the If block, so it
        ' is released whether the user confirms or cancels.
        Dim objReportComment As New frmReportComment

        objReportComment.Text = msLang_frmReportCommentHeadline

        ' Display frmReportComment dialog
        If objReportComment.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' An exception anywhere in the row building ends the report silently. This includes an
            ' index past row 150. In that case evShowRtxReport is not raised and no message is
            ' shown, but the dialog is still disposed below.
            Try
                ' Inside this With block, each member that starts with a dot is read from
                ' mclsM08HTTSLSNData. Plain names such as lblSmokelevel01 or chkFaultLatch01 are
                ' the form's own controls.
                With mclsM08HTTSLSNData

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' read data comment
                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    rowIndex = -1   ' rowIndex initializes with -1 due to increment in first step

                    ' report comment
                    If objReportComment.txtComment1.Text <> "" Then
                        ' An empty comment box adds no row, so the report starts with zero to two
                        ' comment rows.
                        rowIndex += 1
                        ' The text is copied exactly as typed, including any tabs, which the
                        ' receiver would treat like the other cell separators in the report.
                        revRow(rowIndex) = objReportComment.txtComment1.Text
                    End If

                    ' The second comment does not depend on the first. If only this box is filled,
                    ' its text lands in row 0, so the two boxes never leave an empty row between
                    ' them.
                    If objReportComment.txtComment2.Text <> "" Then
                        rowIndex += 1
                        revRow(rowIndex) = objReportComment.txtComment2.Text
                    End If

                    rowIndex += 1
                    ' LIN is written as a row of its own and closes the comment block. The same
                    ' marker closes the header block and, at the end, the whole report.
                    revRow(rowIndex) = LIN

                    ' device name
                    rowIndex += 1
                    ' F_BOLD is appended to the end of the row text rather than placed around it,
                    ' so each bold heading in this report ends with that marker.
                    revRow(rowIndex) = .DeviceName & F_BOLD

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' date
                    rowIndex += 1
                    ' Now is turned into text with the current culture's date and time format, so
                    ' the printed date follows the PC's regional settings.
                    revRow(rowIndex) = msLang_PrintDate & vbTab & Now

                    ' Device Time Stamp
                    rowIndex += 1
                    ' The caption of fraStatus01 serves as the row title for the device time
                    ' stamp.
                    revRow(rowIndex) = fraStatus01.Text & vbTab & .DeviceTimeStamp

                    ' This separator ends the header part. Everything after it is drawn from the
                    ' device data and the form's controls.
                    rowIndex += 1
                    revRow(rowIndex) = LIN

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' state 

                    rowIndex += 1
                    ' The mainboard section heading reuses the caption of fraMessagesMainboard.
                    ' The same text later heads the mainboard part of the error list.
                    revRow(rowIndex) = fraMessagesMainboard.Text & F_BOLD

                    rowIndex += 1
                    ' This mainboard software row reuses the detector software caption as its
                    ' title and prints the mainboard value beside it.
                    revRow(rowIndex) = lblSoftwareDetectorD01.Text & vbTab & lblSoftwareMainboard01.Text

                    ' LSN ready
                    If .ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.SystemReadyForNightJob)) Then
                        ' Status flags print as "X" when set and "-" when clear. The caption joins
                        ' the label and its LED label with a space before the tab.
                        rowIndex += 1
                        revRow(rowIndex) = lblLSNready01.Text & " " & lblLEDLSNready01.Text & vbTab & "X"
                    Else
                        rowIndex += 1
                        revRow(rowIndex) = lblLSNready01.Text & " " & lblLEDLSNready01.Text & vbTab & "-"
                    End If

                    ' Fault Stored
                    If .LEDFault = clsM08HTTSLSN.LedState.LED_ON Then
                        ' The stored-fault mark follows the fault LED state, not the saved-fault
                        ' flag arrays used in the error section below.
                        rowIndex += 1
                        revRow(rowIndex) = msLang_FaultStored & vbTab & "X"
                    Else
                        rowIndex += 1
                        revRow(rowIndex) = msLang_FaultStored & vbTab & "-"
                    End If

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' Sensor States Section
                    sLabelText2 = "2"
                    ' The same pattern repeats for most two-column rows. The second column is
                    ' first set to the detector-2 value, then cleared when exactly one detector is
                    ' expected. With one detector this header becomes the caption, a tab, "1", a
                    ' tab and then F_BOLD.
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' The column header shows "2" only when a second module is expected. Otherwise
                    ' the header has an empty second column.
                    revRow(rowIndex) = msLang_Detectormodule & vbTab & "1" & vbTab & sLabelText2 & F_BOLD

                    sLabelText2 = lblSerialDetector02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' The row layout is caption, detector-1 value, detector-2 value, separated by
                    ' tabs. With one detector the row still ends with a tab followed by an empty
                    ' string.
                    revRow(rowIndex) = lblSerialDetectorD01.Text & vbTab & lblSerialDetector01.Text & vbTab & sLabelText2

                    sLabelText2 = lblSoftwareDetector02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' The first cell reuses the detector-1 caption label, so both columns sit
                    ' under one shared row title.
                    revRow(rowIndex) = lblSoftwareDetectorD01.Text & vbTab & lblSoftwareDetector01.Text & vbTab & sLabelText2

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    rowIndex += 1
                    revRow(rowIndex) = msLang_States & F_BOLD

                    sLabelText2 = lblSmokelevel02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' The smoke level is copied from the label, so the report carries the same
                    ' unit text, or the same invalid-value text, that the label currently shows.
                    revRow(rowIndex) = fraSmokelevel01.Text & vbTab & lblSmokelevel01.Text & vbTab & sLabelText2

                    ' A detector without airflow gets "-" in place of its value, so in a
                    ' two-detector report that detector's column is still filled.
                    If .HasAirFlow(0) = True Then
                        sLabelText1 = lblAirFlow01.Text
                    Else
                        sLabelText1 = "-"
                    End If
                    If .HasAirFlow(1) = True Then
                        sLabelText2 = lblAirFlow02.Text
                    Else
                        sLabelText2 = "-"
                    End If

                    ' This Select Case has no Case Else, so if NumberOfDetectorsExpected is
                    ' neither 1 nor 2 the row is left out entirely. The plain "= 1" tests
                    ' elsewhere treat any value other than 1 as two detectors.
                    Select Case .NumberOfDetectorsExpected
                        ' For one detector the row has a single value column and is left out when
                        ' detector 1 has no airflow.
                        Case 1
                            If .HasAirFlow(0) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = fraAirFlow01.Text & vbTab & sLabelText1
                            End If
                        Case 2
                            ' For two detectors the row is printed when either detector has
                            ' airflow. For example, airflow only on detector 2 gives the caption,
                            ' a tab, "-", a tab and the detector-2 value.
                            If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = fraAirFlow01.Text & vbTab & sLabelText1 & vbTab & sLabelText2
                            End If
                    End Select

                    ' The temperature values and this row depend on the HasAirFlow flags, the same
                    ' as the airflow row. No separate temperature flag is checked.
                    If .HasAirFlow(0) = True Then
                        sLabelText1 = lblTemperature01.Text
                    Else
                        sLabelText1 = "-"
                    End If
                    If .HasAirFlow(1) Then
                        sLabelText2 = lblTemperature02.Text
                    Else
                        sLabelText2 = "-"
                    End If

                    Select Case .NumberOfDetectorsExpected
                        Case 1
                            If .HasAirFlow(0) = True Then
                                rowIndex += 1
                                ' The temperature label text already carries the unit chosen in
                                ' the Celsius or Fahrenheit handler, so the report repeats that
                                ' unit.
                                revRow(rowIndex) = fraTemperature01.Text & vbTab & sLabelText1
                            End If
                        Case 2
                            If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = fraTemperature01.Text & vbTab & sLabelText1 & vbTab & sLabelText2
                            End If
                    End Select

                    sLabelText2 = lblDetectorState02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' Detector states are copied from the display labels as text. This row is
                    ' always printed, unlike the airflow and temperature rows.
                    revRow(rowIndex) = fraDetectorState01.Text & vbTab & lblDetectorState01.Text & vbTab & sLabelText2

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' Both marks start as "-", so a detector whose LED is not LED_ON prints "-".
                    ' Only LED_ON changes a mark to "X".
                    sLabelText1 = "-"
                    sLabelText2 = "-"

                    If .LEDMainAlarm(0) = clsM08HTTSLSN.LedState.LED_ON Then
                        sLabelText1 = "X"
                    End If
                    If .LEDMainAlarm(1) = clsM08HTTSLSN.LedState.LED_ON Then
                        sLabelText2 = "X"
                    End If
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' With one detector the second mark is blanked after the LED test, so a stray
                    ' LEDMainAlarm(1) state never reaches the report.
                    revRow(rowIndex) = lblAlarmLevel01.Text & vbTab & sLabelText1 & vbTab & sLabelText2

                    ' The pre-alarm row is written only for device numbers 8, 20, 21 and 28.
                    If .DeviceNumber = 8 _
                            Or .DeviceNumber = 21 _
                            Or .DeviceNumber = 20 _
                            Or .DeviceNumber = 28 Then

                        ' The marks are reset because sLabelText1 and sLabelText2 still hold the
                        ' main-alarm values. Without the reset, this row could carry over the
                        ' previous row's "X".
                        sLabelText1 = "-"
                        sLabelText2 = "-"

                        If .LEDPreAlarm(0) = clsM08HTTSLSN.LedState.LED_ON Then
                            sLabelText1 = "X"
                        End If
                        If .LEDPreAlarm(1) = clsM08HTTSLSN.LedState.LED_ON Then
                            sLabelText2 = "X"
                        End If
                        If .NumberOfDetectorsExpected = 1 Then
                            sLabelText2 = ""
                        End If

                        rowIndex += 1
                        ' Like the main-alarm row, this one has one mark per detector, each taken
                        ' from its own index of LEDPreAlarm.
                        revRow(rowIndex) = lblAlarmPreLevel01.Text & vbTab & sLabelText1 & vbTab & sLabelText2

                    End If

                    ' The info-alarm row uses the same list minus 20, so device 20 gets a
                    ' pre-alarm row but no info-alarm row.
                    If .DeviceNumber = 8 _
                            Or .DeviceNumber = 21 _
                            Or .DeviceNumber = 28 Then

                        ' Reset again for the same reason, since the pre-alarm block may have left
                        ' "X" in either variable.
                        sLabelText1 = "-"
                        sLabelText2 = "-"

                        If .LEDInfoAlarm(0) = clsM08HTTSLSN.LedState.LED_ON Then
                            sLabelText1 = "X"
                        End If
                        If .LEDInfoAlarm(1) = clsM08HTTSLSN.LedState.LED_ON Then
                            sLabelText2 = "X"
                        End If
                        If .NumberOfDetectorsExpected = 1 Then
                            sLabelText2 = ""
                        End If

                        rowIndex += 1
                        revRow(rowIndex) = lblAlarmInfoLevel01.Text & vbTab & sLabelText1 & vbTab & sLabelText2

                    End If

                    rowIndex += 1
                    ' The fault row is built in three steps on the same rowIndex: the caption and
                    ' a tab here, an optional extra tab, and then the two marks appended at the
                    ' end.
                    revRow(rowIndex) = lblLEDFault01.Text & vbTab
                    ' For DiagLanguageId 2 a second tab follows the caption, which pushes both
                    ' values one tab stop further right than in the other rows.
                    If DiagLanguageId = 2 Then
                        revRow(rowIndex) = revRow(rowIndex) & vbTab
                    End If

                    sLabelText1 = "-"
                    sLabelText2 = "-"

                    ' The mark is "X" when the RelayFault value is exactly 0 and "-" for any other
                    ' value. This is the reverse of the LED rows, which mark LED_ON.
                    If .RelayFault(0) = 0 Then
                        sLabelText1 = "X"
                    End If
                    If .RelayFault(1) = 0 Then
                        ' The two detectors are tested independently. For example, RelayFault(0) =
                        ' 0 and RelayFault(1) = 1 give "X" for detector 1 and "-" for detector 2.
                        sLabelText2 = "X"
                    End If
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    ' Example: one detector, RelayFault(0) = 0 and DiagLanguageId not 2 give the
                    ' caption, a tab, "X", a tab and an empty second value.
                    revRow(rowIndex) = revRow(rowIndex) & sLabelText1 & vbTab & sLabelText2

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    rowIndex += 1
                    revRow(rowIndex) = msLang_Settings & F_BOLD

                    sLabelText2 = lblSensitivity02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    ' The sensitivity text already carries its unit from the Metric or Imperial
                    ' handler. The same text is shown at the top of the bar-graph scale.
                    revRow(rowIndex) = lblSensitivityD01.Text & vbTab & lblSensitivity01.Text & vbTab & sLabelText2

                    sLabelText2 = lblAlarmDelay02.Text
                    If .NumberOfDetectorsExpected = 1 Then
                        sLabelText2 = ""
                    End If

                    rowIndex += 1
                    revRow(rowIndex) = lblAlarmDelayD01.Text & vbTab & lblAlarmDelay01.Text & vbTab & sLabelText2


                    ' Airflow threshold and fault delay follow the airflow rules. A detector
                    ' without airflow gets "-", and the row is left out when no expected detector
                    ' has airflow.
                    If .HasAirFlow(0) = True Then
                        sLabelText1 = lblAirflowThreshold01.Text
                    Else
                        sLabelText1 = "-"
                    End If
                    If .HasAirFlow(1) = True Then
                        sLabelText2 = lblAirflowThreshold02.Text
                    Else
                        sLabelText2 = "-"
                    End If

                    Select Case .NumberOfDetectorsExpected
                        Case 1
                            If .HasAirFlow(0) = True Then
                                rowIndex += 1
                                ' In the one-detector case the row has no second column at all,
                                ' not even a trailing tab.
                                revRow(rowIndex) = lblAirflowThresholdD01.Text & vbTab & sLabelText1
                            End If
                        Case 2
                            If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = lblAirflowThresholdD01.Text & vbTab & sLabelText1 & vbTab & sLabelText2
                            End If
                    End Select

                    If .HasAirFlow(0) = True Then
                        sLabelText1 = lblFaultDelay01.Text
                    Else
                        sLabelText1 = "-"
                    End If
                    If .HasAirFlow(1) = True Then
                        sLabelText2 = lblFaultDelay02.Text
                    Else
                        sLabelText2 = "-"
                    End If

                    Select Case .NumberOfDetectorsExpected
                        Case 1
                            If .HasAirFlow(0) = True Then
                                rowIndex += 1
                                ' The same single-column form is used for the fault delay, so
                                ' one-detector reports have rows of different widths.
                                revRow(rowIndex) = lblFaultDelayD01.Text & vbTab & sLabelText1
                            End If
                        Case 2
                            If .HasAirFlow(0) = True Or .HasAirFlow(1) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = lblFaultDelayD01.Text & vbTab & sLabelText1 & vbTab & sLabelText2
                            End If
                    End Select

                    ' Fault latch and logic-sensitivity states come from the form's check boxes,
                    ' not from mclsM08HTTSLSNData, so the report prints what the form currently
                    ' shows.
                    sLabelText1 = msLang_Off
                    sLabelText2 = msLang_Off
                    ' Unlike the LED rows, fault latch prints the language's On or Off words and
                    ' never "-", since each check box is either checked or not.
                    If chkFaultLatch01.Checked = True Then sLabelText1 = msLang_On
                    If chkFaultLatch02.Checked = True Then sLabelText2 = msLang_On
                    If .NumberOfDetectorsExpected = 1 Then sLabelText2 = ""

                    rowIndex += 1
                    ' With one detector the second value is cleared after both check boxes are
                    ' read, so chkFaultLatch02 has no effect on that report.
                    revRow(rowIndex) = lblFaultLatchD01.Text & vbTab & sLabelText1 & vbTab & sLabelText2

                    ' Logic sensitivity combines two tests. A detector without the feature prints
                    ' "-"; otherwise the check box state gives On or Off.
                    If .HasLogicSens(0) = True Then
                        If chkLogicSens01.Checked = True Then
                            sLabelText1 = msLang_On
                        Else
                            sLabelText1 = msLang_Off
                        End If
                    Else
                        sLabelText1 = "-"
                    End If
                    If .HasLogicSens(1) = True Then
                        If chkLogicSens02.Checked = True Then
                            sLabelText2 = msLang_On
                        Else
                            sLabelText2 = msLang_Off
                        End If
                    Else
                        sLabelText2 = "-"
                    End If

                    ' As with airflow, one detector omits the row when detector 1 lacks the
                    ' feature, and two detectors print it when either one has it.
                    Select Case .NumberOfDetectorsExpected
                        Case 1
                            If .HasLogicSens(0) = True Then
                                rowIndex += 1
                                revRow(rowIndex) = lblLogicSensD01.Text & vbTab & sLabelText1
                            End If
                        Case 2
                            If .HasLogicSens(0) = True Or .HasLogicSens(1) = True Then
                                rowIndex += 1
                                ' For example, feature on detector 1 only, with its box checked,
                                ' gives the caption, a tab, On, a tab and "-".
                                revRow(rowIndex) = lblLogicSensD01.Text & vbTab & sLabelText1 & vbTab & sLabelText2
                            End If
                    End Select

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' Errors Section

                    rowIndex += 1
                    revRow(rowIndex) = msLang_ErrMessages & F_BOLD

                    rowIndex += 1
                    ' These three legend rows head the two mark columns made by
                    ' GetErrorMessage4Report: the first column is active, the second is saved. The
                    ' "|" rows draw guide lines down to those columns.
                    revRow(rowIndex) = lblErrActLegend.Text

                    rowIndex += 1
                    revRow(rowIndex) = "|" & vbTab & lblErrSavLegend.Text

                    rowIndex += 1
                    revRow(rowIndex) = "|" & vbTab & "|"

                    rowIndex += 1
                    ' The two leading tabs place each section heading over the message-text
                    ' column, which is the third tab-separated field.
                    revRow(rowIndex) = vbTab & vbTab & fraMessagesMainboard.Text & F_BOLD

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' error section: fraMessagesMainboard
                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.EnclosureDoorOpen)) Then

                        ' A mainboard message is printed only when its validity flag is set. An
                        ' invalid message leaves no row at all, unlike a clear message, which
                        ' prints "- -".
                        rowIndex += 1
                        ' Each error row reads the active flag and the saved flag at the same enum
                        ' index. GetErrorMessage4Report turns that pair into the two mark columns.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.EnclosureDoorOpen)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.EnclosureDoorOpen)), _
                                                                      lblErrMainboardCommonError.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType01)) Then

                        rowIndex += 1
                        ' Each of the following blocks has the same shape with another enum index
                        ' and message label. Adding a message means adding a block that uses the
                        ' same index for the validity, active and saved lookups.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType01)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType01)), _
                                                                      lblErrMainboardWrongSens01.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType02)) Then

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType02)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.UnknownDetectorType02)), _
                                                                      lblErrMainboardWrongSens02.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationMainboard)) Then

                        rowIndex += 1
                        ' Communication with the mainboard is checked through the same three
                        ' mainboard arrays as the door and detector-type messages.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationMainboard)), _
                                                                  .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationMainboard)), _
                                                                  lblErrMainboardComFault.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType01NotExpected)) Then

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType01NotExpected)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType01NotExpected)), _
                                                                      lblErrMainboardWrongLabel01.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType02NotExpected)) Then

                        rowIndex += 1
                        ' Detector-type messages for detector 2 are part of the mainboard list, so
                        ' they are printed even in a one-detector report when their validity flag
                        ' is set.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType02NotExpected)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.DetectorType02NotExpected)), _
                                                                      lblErrMainboardWrongLabel02.Text)

                    End If

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' error section: fraMessagesDetector01

                    rowIndex += 1
                    ' The detector heading is indented by two tabs, like the mainboard heading, so
                    ' it sits over the message-text column.
                    revRow(rowIndex) = vbTab & vbTab & fraDetector01.Text & F_BOLD

                    ' The four basic detector messages are always printed, with no validity check,
                    ' so they show "- -" when clear.
                    rowIndex += 1
                    revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultDetectorHousing)), _
                                                                  .ErrorFlagsDetectorSaved01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultDetectorHousing)), _
                                                                  lblErrDetectorFault01.Text)

                    rowIndex += 1
                    revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ReferencePadFault)), _
                                                                  .ErrorFlagsDetectorSaved01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ReferencePadFault)), _
                                                                  lblErrProgramFault01.Text)

                    rowIndex += 1
                    ' Every detector-1 row passes the same enum index to both ErrorFlagsDetector01
                    ' and ErrorFlagsDetectorSaved01. A new row must keep those two lookups on one
                    ' index.
                    revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ChamberFault)), _
                                                                  .ErrorFlagsDetectorSaved01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ChamberFault)), _
                                                                  lblErrDetectorDusty01.Text)

                    rowIndex += 1
                    revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultSensorPressure)), _
                                                                  .ErrorFlagsDetectorSaved01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultSensorPressure)), _
                                                                  lblErrAirPressure01.Text)

                    ' Communication and airflow-too-large/too-small faults for a detector come
                    ' from the mainboard flag arrays, not the detector arrays, and therefore
                    ' follow the mainboard validity rule.
                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector01)) Then

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector01)), _
                                                                  .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector01)), _
                                                                  lblErrDetectorComFault01.Text)

                    End If

                    ' The airflow-exceeded row exists only when detector 1 has airflow.
                    If .HasAirFlow(0) = True Then

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.AirflowExceeded)), _
                                                                  .ErrorFlagsDetectorSaved01(CInt(clsM08HTTSLSN.ErrorFlagsDetector.AirflowExceeded)), _
                                                                  lblErrAirflowLimit01.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector01)) Then

                        rowIndex += 1
                        ' Unlike the airflow-exceeded row, the too-large and too-small rows do not
                        ' check HasAirFlow. Only the mainboard validity flag decides whether they
                        ' are printed.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector01)), _
                                                                  .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector01)), _
                                                                  lblErrAirflowTooLarge01.Text)

                    End If

                    If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector01)) Then

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector01)), _
                                                                  .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector01)), _
                                                                  lblErrAirflowTooSmall01.Text)

                    End If

                    rowIndex += 1
                    revRow(rowIndex) = ""

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------
                    ' error section: fraMessagesDetector02
                    If .NumberOfDetectorsExpected <> 1 Then

                        ' The detector-2 section is written whenever the expected count is
                        ' anything other than 1, including 0.
                        rowIndex += 1
                        revRow(rowIndex) = vbTab & vbTab & fraDetector02.Text & F_BOLD

                        rowIndex += 1
                        ' Detector 2 reuses the detector-1 message labels, so both sections share
                        ' the same wording.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultDetectorHousing)), _
                                                                      .ErrorFlagsDetectorSaved02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultDetectorHousing)), _
                                                                      lblErrDetectorFault01.Text)

                        rowIndex += 1
                        ' The detector-2 rows read ErrorFlagsDetector02 and
                        ' ErrorFlagsDetectorSaved02 with the same enum indices as the detector-1
                        ' rows.
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ReferencePadFault)), _
                                                                      .ErrorFlagsDetectorSaved02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ReferencePadFault)), _
                                                                      lblErrProgramFault01.Text)

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ChamberFault)), _
                                                                      .ErrorFlagsDetectorSaved02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.ChamberFault)), _
                                                                      lblErrDetectorDusty01.Text)

                        rowIndex += 1
                        revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultSensorPressure)), _
                                                                      .ErrorFlagsDetectorSaved02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.FaultSensorPressure)), _
                                                                      lblErrAirPressure01.Text)

                        If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector02)) Then

                            rowIndex += 1
                            ' The detector-2 communication message uses its own mainboard index
                            ' but the detector-1 message label.
                            revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector02)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.FaultCommunicationDetector02)), _
                                                                      lblErrDetectorComFault01.Text)

                        End If

                        ' The airflow-exceeded row for detector 2 depends on HasAirFlow(1), the
                        ' second detector's airflow flag.
                        If .HasAirFlow(1) = True Then

                            rowIndex += 1
                            revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsDetector02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.AirflowExceeded)), _
                                                                      .ErrorFlagsDetectorSaved02(CInt(clsM08HTTSLSN.ErrorFlagsDetector.AirflowExceeded)), _
                                                                      lblErrAirflowLimit01.Text)

                        End If

                        If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector02)) Then

                            rowIndex += 1
                            ' As for detector 1, this row depends only on the mainboard validity
                            ' flag, not on HasAirFlow(1).
                            revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector02)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooBigDetector02)), _
                                                                      lblErrAirflowTooLarge01.Text)

                        End If

                        If .ErrorFlagsMainboardValid(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector02)) Then

                            rowIndex += 1
                            revRow(rowIndex) = GetErrorMessage4Report(.ErrorFlagsMainboard(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector02)), _
                                                                      .ErrorFlagsMainboardSaved(CInt(clsM08HTTSLSN.ErrorFlagsMainboard.AirflowTooSmallDetector02)), _
                                                                      lblErrAirflowTooSmall01.Text)

                        End If

                    End If

                    rowIndex += 1
                    ' A final LIN closes the report after the last error row.
                    revRow(rowIndex) = LIN

                    ' Each row of this 2×2 table pairs a text with the F_ITAL marker, and the
                    ' table is handed to evShowRtxReport together with the report rows.
                    Dim additionalLabel(1, 1) As String
                    additionalLabel(0, 0) = "TOP·SENS"
                    additionalLabel(0, 1) = F_ITAL
                    additionalLabel(1, 0) = "PRO·SENS"
                    additionalLabel(1, 1) = F_ITAL

                    ' The whole 151-entry array is passed, so entries after rowIndex are still
                    ' Nothing; the receiver gets no row count and must cope with those trailing
                    ' entries.
                    RaiseEvent evShowRtxReport(MnuReportToolStripMenuItem.Text, .DeviceSaveName, revRow, additionalLabel)

                End With
            Catch ex As Exception
            End Try
        End If

        objReportComment.Dispose()

    End Sub

    ''' <summary>
    ''' Builds one error row as "active&lt;TAB&gt;saved&lt;TAB&gt;text", with "X" for a set flag and
    ''' "-" for a clear one. For example, active False and saved True with text "Door" gives
    ''' "-&lt;TAB&gt;X&lt;TAB&gt;Door". The column order must match the legend rows.
    ''' </summary>
    Private Function GetErrorMessage4Report(bErrActually As Boolean, bErrSaved As Boolean, sErrText As String) As String

        ' The four branches cover every combination of the two flags, so the result always has
        ' three tab-separated fields. An empty sErrText still leaves both marks and both tabs.
        If bErrActually = True And bErrSaved = True Then
            Return "X" & vbTab & "X" & vbTab & sErrText

        ElseIf bErrActually = True Then
            ' Active but not saved: the first mark is "X" and the second is "-".
            Return "X" & vbTab & "-" & vbTab & sErrText

        ElseIf bErrSaved = True Then
            ' Saved but not active: "-" first and "X" second, which matches the saved legend row
            ' that is indented one tab.
            Return "-" & vbTab & "X" & vbTab & sErrText

        Else
            Return "-" & vbTab & "-" & vbTab & sErrText

        End If

    End Function

    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click
        ' The COM port choice is left entirely to the evCOMPort subscriber. No port setting is
        ' read or changed here.
        RaiseEvent evCOMPort()
    End Sub

    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click

        ' Each language sits at a fixed slot from 4 to 16. Slots 0 to 3 and 13 keep the Byte
        ' default of 0, and the evLanguage subscriber receives all 17 slots.
        Dim abytUnsupportedLanguages(16) As Byte

        ' Under Option Strict the enum values need an explicit conversion. CType to Byte raises an
        ' OverflowException for a value outside 0 to 255, and this handler does not catch it.
        abytUnsupportedLanguages(4) = CType(clsCR.Language.German_DE, Byte)
        abytUnsupportedLanguages(5) = CType(clsCR.Language.French_FR, Byte)
        abytUnsupportedLanguages(6) = CType(clsCR.Language.English_GB, Byte)
        abytUnsupportedLanguages(7) = CType(clsCR.Language.Spanish_ES, Byte)
        abytUnsupportedLanguages(8) = CType(clsCR.Language.Italian_IT, Byte)
        abytUnsupportedLanguages(9) = CType(clsCR.Language.Russian_RU, Byte)
        abytUnsupportedLanguages(10) = CType(clsCR.Language.Czech_CZ, Byte)
        abytUnsupportedLanguages(11) = CType(clsCR.Language.Polish_PL, Byte)
        abytUnsupportedLanguages(12) = CType(clsCR.Language.Hungarian_HU, Byte)

        abytUnsupportedLanguages(14) = CType(clsCR.Language.Dutch_NL, Byte)
        abytUnsupportedLanguages(15) = CType(clsCR.Language.Swedish_SE, Byte)
        abytUnsupportedLanguages(16) = CType(clsCR.Language.Portuguese_PT, Byte)

        ' The whole array is handed to the subscriber, so it receives the slot layout set above,
        ' including the slots that stay at 0.
        RaiseEvent evLanguage(abytUnsupportedLanguages)

    End Sub

    ''' <summary>
    ''' Switches to Celsius. The event for temperature mode uses 0 for Celsius and 1 for Fahrenheit,
    ''' while evSetUnit uses 1 for metric and 2 for imperial; keep these values distinct.
    ''' </summary>
    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click

        ' The two menu items form an exclusive pair. Each handler checks its own item and clears
        ' the other.
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False

        RaiseEvent evSetTemperature(0)
        ' Temperature is shown without conversion here and is converted only in the Fahrenheit
        ' handler, so the stored value is in Celsius. "#0.0" rounds to one decimal, so 21.46 shows
        ' as "21.5".
        lblTemperature01.Text = Format(mclsM08HTTSLSNData.Temperature(0), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.Celsius))
        ' Detector 2 gets the same format, even when only one detector is expected.
        lblTemperature02.Text = Format(mclsM08HTTSLSNData.Temperature(1), "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.Celsius))

    End Sub

    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click

        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True

        ' The labels are rewritten right after the event is raised, so the display changes even if
        ' the subscriber does not refresh it.
        RaiseEvent evSetTemperature(1)
        ' Celsius2Fahrenheit receives the stored Celsius value and 1. Its result is joined to the
        ' unit text with "&", which turns it into a string.
        lblTemperature01.Text = mclsCR.Celsius2Fahrenheit(mclsM08HTTSLSNData.Temperature(0), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.Fahrenheit))
        ' The second label is converted the same way from Temperature(1), so both labels always
        ' show the same unit.
        lblTemperature02.Text = mclsCR.Celsius2Fahrenheit(mclsM08HTTSLSNData.Temperature(1), 1) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.Fahrenheit))

    End Sub

    Private Sub MnuMetricToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMetricToolStripMenuItem.Click

        ' The check marks are set before the event, so they already show metric while the labels
        ' are being rewritten.
        MnuMetricToolStripMenuItem.Checked = True
        MnuImperialToolStripMenuItem.Checked = False

        ' Metric mode is 1 in evSetUnit. The labels below are rewritten right after the event, as
        ' in the temperature handlers.
        RaiseEvent evSetUnit(1)
        ' A NaN smoke level shows the localized invalid-value text instead of a number.
        If Not Single.IsNaN(mclsM08HTTSLSNData.SmokeLevel(0)) Then
            ' "#0.000" keeps three decimals, so 0.12345 shows as "0.123". The trailing unit text
            ' comes from the language table.
            lblSmokelevel01.Text = Format(mclsM08HTTSLSNData.SmokeLevel(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_m))
        Else
            ' The invalid-value text replaces both the number and the unit, so a NaN level shows
            ' no unit.
            lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & clsCR.ResClass.InvalidValue)
        End If

        ' Sensitivity is formatted like the smoke level, with three decimals and the metric unit
        ' text, but it has no NaN test.
        lblSensitivity01.Text = Format(mclsM08HTTSLSNData.Sensitivity(0), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_m))
        ' The top scale label of bar graph 1 repeats the sensitivity text, so it follows every
        ' unit switch.
        lblGraph01_10.Text = lblSensitivity01.Text

        If Not Single.IsNaN(mclsM08HTTSLSNData.SmokeLevel(1)) Then
            lblSmokelevel02.Text = Format(mclsM08HTTSLSNData.SmokeLevel(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_m))
        Else
            ' Detector 2 uses the same NaN rule, independently of detector 1.
            lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & clsCR.ResClass.InvalidValue)
        End If

        lblSensitivity02.Text = Format(mclsM08HTTSLSNData.Sensitivity(1), "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_m))
        ' The same applies to bar graph 3, which takes detector 2's sensitivity text.
        lblGraph03_10.Text = lblSensitivity02.Text

    End Sub

    ''' <summary>
    ''' Mirrors the metric handler: it updates the same six labels with the same NaN test on the
    ''' smoke levels. Only the conversion and the unit text differ.
    ''' </summary>
    Private Sub MnuImperialToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuImperialToolStripMenuItem.Click
        MnuMetricToolStripMenuItem.Checked = False
        MnuImperialToolStripMenuItem.Checked = True

        ' Imperial mode converts each value through ObsConverter and appends the per-foot unit
        ' text. Smoke levels that are NaN still show the invalid-value text.
        RaiseEvent evSetUnit(2)
        If Not Single.IsNaN(mclsM08HTTSLSNData.SmokeLevel(0)) Then
            ' ObsConverter is called with False for each value. Smoke level and sensitivity use
            ' the same argument, so both labels use the same conversion.
            lblSmokelevel01.Text = mclsCR.ObsConverter(mclsM08HTTSLSNData.SmokeLevel(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_ft))
        Else
            lblSmokelevel01.Text = GetLanguageTableLabelText(LABELPREFIX & clsCR.ResClass.InvalidValue)
        End If

        lblSensitivity01.Text = mclsCR.ObsConverter(mclsM08HTTSLSNData.Sensitivity(0), False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_ft))
        ' Copying again keeps the top bar-graph scale label in the imperial unit.
        lblGraph01_10.Text = lblSensitivity01.Text

        If Not Single.IsNaN(mclsM08HTTSLSNData.SmokeLevel(1)) Then
            lblSmokelevel02.Text = mclsCR.ObsConverter(mclsM08HTTSLSNData.SmokeLevel(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_ft))
        Else
            lblSmokelevel02.Text = GetLanguageTableLabelText(LABELPREFIX & clsCR.ResClass.InvalidValue)
        End If

        lblSensitivity02.Text = mclsCR.ObsConverter(mclsM08HTTSLSNData.Sensitivity(1), False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(clsCR.ResClass.UnitObs_ft))
        ' Bar graph 3 again takes detector 2's sensitivity text, now in the imperial unit.
        lblGraph03_10.Text = lblSensitivity02.Text

    End Sub

    ''' <summary>
    ''' Raises evShowInfo with the device name and a shortened version string. The version is cut at
    ''' its last dot before a "V" is added.
    ''' </summary>
    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click

        Dim iPointPosition As Int32

        Dim sFileVersion As String = Me.ProductVersion

        Try
            iPointPosition = sFileVersion.LastIndexOf(".")
            sFileVersion = sFileVersion.Substring(0, iPointPosition)

        Catch ex As Exception
        End Try

        ' The version is prefixed with "V", giving for example "V1.2.3", and sent together with
        ' the device name.
        RaiseEvent evShowInfo(mclsM08HTTSLSNData.DeviceName, "V" & sFileVersion)

    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    ' bargraph: paint routines
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub picGraph01_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph01.Paint

        ' Drawing happens only in the Paint handler, so the bar shows BargraphPercentValue as of
        ' the last repaint.
        With mclsGraph01
            ' BargraphPaint receives the paint arguments, the picture box and the current percent.
            ' A new value appears only after picGraph01 is repainted, for example after
            ' Invalidate.
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With

    End Sub

    ''' <summary>
    ''' Resets the bar-graph scale to plain integers 0 to 10. This also overwrites lblGraph01_10,
    ''' which the unit handlers set to the sensitivity text, so whichever of the two runs last
    ''' decides that label.
    ''' </summary>
    Private Sub SetGraph01_Scale_0_10()

        ' Each scale label is set literally, so the eleven labels 0 to 10 must be changed together
        ' to keep the scale consistent.
        lblGraph01_0.Text = "0"
        lblGraph01_1.Text = "1"
        lblGraph01_2.Text = "2"
        lblGraph01_3.Text = "3"
        lblGraph01_4.Text = "4"
        lblGraph01_5.Text = "5"
        lblGraph01_6.Text = "6"
        lblGraph01_7.Text = "7"
        lblGraph01_8.Text = "8"
        lblGraph01_9.Text = "9"
        ' This is the same label that the unit handlers fill with the sensitivity text.
        lblGraph01_10.Text = "10"

    End Sub

End Class
