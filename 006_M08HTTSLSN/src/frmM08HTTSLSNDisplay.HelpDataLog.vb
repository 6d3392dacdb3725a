' Provides context help and a service data log for a display form that shows flow-rate gauges,
' detector graphs and error indicators for one or two detectors. SetHelp gives each indicator
' picture box and its label a help keyword through SetHelpProvider, which stores the keyword and a
' help string on HelpProvider1 and switches the control to the help cursor. The click handlers and
' the help menu item pass a control to ShowHelp, which reads that stored keyword back and raises
' evShowHelp, so SetHelp must have run before a click can give a keyword. DataLog reads values and
' error flags from mclsM08HTTSLSNData into parallel description and value arrays, labelled with
' the controls' current captions, and raises evLogData with them. The Closing handler calls
' AutoSave only while msLoadedFileName is empty.
Imports CommonRes.clsLanguage.language
Imports CommonRes.clsUserAdministration.AuthorisationLevel

Partial Public Class frmM08HTTSLSNDisplay
    Inherits System.Windows.Forms.Form

#Region "Controlhandles, display handles"

#End Region

#Region "Set helpprovider"
    '=================================================================================
    ' Sub SetHelp
    ' Purpose: Activates for the different elements the helpprovider
    ' Input: -
    ' Output: - 
    '=================================================================================
    Private Sub SetHelp()
        Dim sKeyword As String

        'flow rate gauges
        sKeyword = "878490251"
        ' Each picture box and its label get the same keyword, so clicking either opens the same
        ' topic. The gauge keyword goes to the gauges and air-flow labels of both channels, and
        ' the other keyword goes to the graphs and detector-state labels.
        SetHelpProvider(picGauge01, sKeyword)
        sKeyword = "212472459"
        SetHelpProvider(picGraph02, sKeyword)
        sKeyword = "878490251"
        SetHelpProvider(lblAirFlow01, sKeyword)
        sKeyword = "212472459"
        SetHelpProvider(lblDetectorState01, sKeyword)
        sKeyword = "878490251"
        SetHelpProvider(picGauge02, sKeyword)
        sKeyword = "212472459"
        SetHelpProvider(picGraph04, sKeyword)
        sKeyword = "878490251"
        SetHelpProvider(lblAirFlow02, sKeyword)
        sKeyword = "212472459"
        SetHelpProvider(lblDetectorState02, sKeyword)

        ' The mainboard indicators exist once rather than per channel, so each keyword here covers
        ' exactly one picture/label pair.
        sKeyword = "874147595"
        SetHelpProvider(picErrMainboardComFault, sKeyword)
        sKeyword = "874147595"
        SetHelpProvider(lblErrMainboardComFault, sKeyword)

        sKeyword = "878978315"
        SetHelpProvider(picErrMainboardCommonError, sKeyword)
        sKeyword = "878978315"
        SetHelpProvider(lblErrMainboardCommonError, sKeyword)

        sKeyword = "878543371"
        ' Both channels' wrong-sensor indicators share one keyword, so the channel cannot be told
        ' apart from the topic alone.
        SetHelpProvider(picErrMainboardWrongSens01, sKeyword)
        sKeyword = "878543371"
        SetHelpProvider(lblErrMainboardWrongSens01, sKeyword)
        sKeyword = "878543371"
        SetHelpProvider(picErrMainboardWrongSens02, sKeyword)
        sKeyword = "878543371"
        SetHelpProvider(lblErrMainboardWrongSens02, sKeyword)

        ' Device number 28 gets a different wrong-label keyword from every other device number.
        ' ShowHelp later reads back whichever keyword is stored here, so this branch decides which
        ' topic opens.
        If mclsM08HTTSLSNData.DeviceNumber = 28 Then
            sKeyword = "879003531"
            SetHelpProvider(picErrMainboardWrongLabel01, sKeyword)
            sKeyword = "879003531"
            SetHelpProvider(lblErrMainboardWrongLabel01, sKeyword)
            sKeyword = "879003531"
            SetHelpProvider(picErrMainboardWrongLabel02, sKeyword)
            sKeyword = "879003531"
            SetHelpProvider(lblErrMainboardWrongLabel02, sKeyword)
        Else
            sKeyword = "878581003"
            SetHelpProvider(picErrMainboardWrongLabel01, sKeyword)
            sKeyword = "878581003"
            SetHelpProvider(lblErrMainboardWrongLabel01, sKeyword)
            sKeyword = "878581003"
            SetHelpProvider(picErrMainboardWrongLabel02, sKeyword)
            sKeyword = "878581003"
            SetHelpProvider(lblErrMainboardWrongLabel02, sKeyword)
        End If

        ' Channel 01 detector indicators. Their keywords are repeated unchanged for channel 02
        ' further down, so both channels open identical topics.
        sKeyword = "893770379"
        SetHelpProvider(picErrDetectorFault01, sKeyword)
        sKeyword = "893770379"
        SetHelpProvider(lblErrDetectorFault01, sKeyword)

        sKeyword = "877244427"
        SetHelpProvider(picErrProgramFault01, sKeyword)
        sKeyword = "877244427"
        SetHelpProvider(lblErrProgramFault01, sKeyword)

        ' Same device-number test as above, now choosing the dusty and detector-communication
        ' keywords for channel 01. The matching branch for channel 02 must be kept identical to
        ' this one.
        If mclsM08HTTSLSNData.DeviceNumber = 28 Then
            sKeyword = "939910155"
            SetHelpProvider(picErrDetectorDusty01, sKeyword)
            sKeyword = "939910155"
            SetHelpProvider(lblErrDetectorDusty01, sKeyword)

            sKeyword = "878834699"
            SetHelpProvider(picErrDetectorComFault01, sKeyword)
            sKeyword = "878834699"
            SetHelpProvider(lblErrDetectorComFault01, sKeyword)
        Else
            sKeyword = "877235339"
            SetHelpProvider(picErrDetectorDusty01, sKeyword)
            sKeyword = "877235339"
            SetHelpProvider(lblErrDetectorDusty01, sKeyword)

            sKeyword = "877269003"
            SetHelpProvider(picErrDetectorComFault01, sKeyword)
            sKeyword = "877269003"
            SetHelpProvider(lblErrDetectorComFault01, sKeyword)
        End If


        ' The air-pressure and airflow keywords below have no device-specific variant, unlike the
        ' dusty, communication and wrong-label ones.
        sKeyword = "878774411"
        SetHelpProvider(picErrAirPressure01, sKeyword)
        sKeyword = "878774411"
        SetHelpProvider(lblErrAirPressure01, sKeyword)

        sKeyword = "877274891"
        SetHelpProvider(picErrAirflowLimit01, sKeyword)
        sKeyword = "877274891"
        SetHelpProvider(lblErrAirflowLimit01, sKeyword)

        sKeyword = "877281547"
        SetHelpProvider(picErrAirflowTooLarge01, sKeyword)
        sKeyword = "877281547"
        SetHelpProvider(lblErrAirflowTooLarge01, sKeyword)

        sKeyword = "877279627"
        SetHelpProvider(picErrAirflowTooSmall01, sKeyword)
        sKeyword = "877279627"
        SetHelpProvider(lblErrAirflowTooSmall01, sKeyword)

        ' Channel 02 mirrors channel 01 keyword for keyword, so a change to one channel's keyword
        ' must be repeated here.
        sKeyword = "893770379"
        SetHelpProvider(picErrDetectorFault02, sKeyword)
        sKeyword = "893770379"
        SetHelpProvider(lblErrDetectorFault02, sKeyword)

        sKeyword = "877244427"
        SetHelpProvider(picErrProgramFault02, sKeyword)
        sKeyword = "877244427"
        SetHelpProvider(lblErrProgramFault02, sKeyword)

        ' Repeats the device 28 test for channel 02 so that its dusty and communication indicators
        ' match channel 01.
        If mclsM08HTTSLSNData.DeviceNumber = 28 Then
            sKeyword = "939910155"
            SetHelpProvider(picErrDetectorDusty02, sKeyword)
            sKeyword = "939910155"
            SetHelpProvider(lblErrDetectorDusty02, sKeyword)

            sKeyword = "878834699"
            SetHelpProvider(picErrDetectorComFault02, sKeyword)
            sKeyword = "878834699"
            SetHelpProvider(lblErrDetectorComFault02, sKeyword)
        Else
            sKeyword = "877235339"
            SetHelpProvider(picErrDetectorDusty02, sKeyword)
            sKeyword = "877235339"
            SetHelpProvider(lblErrDetectorDusty02, sKeyword)

            sKeyword = "877269003"
            SetHelpProvider(picErrDetectorComFault02, sKeyword)
            sKeyword = "877269003"
            SetHelpProvider(lblErrDetectorComFault02, sKeyword)
        End If

        sKeyword = "878774411"
        SetHelpProvider(picErrAirPressure02, sKeyword)
        sKeyword = "878774411"
        SetHelpProvider(lblErrAirPressure02, sKeyword)

        sKeyword = "877274891"
        SetHelpProvider(picErrAirflowLimit02, sKeyword)
        sKeyword = "877274891"
        SetHelpProvider(lblErrAirflowLimit02, sKeyword)

        sKeyword = "877281547"
        SetHelpProvider(picErrAirflowTooLarge02, sKeyword)
        sKeyword = "877281547"
        SetHelpProvider(lblErrAirflowTooLarge02, sKeyword)

        sKeyword = "877279627"
        SetHelpProvider(picErrAirflowTooSmall02, sKeyword)
        sKeyword = "877279627"
        SetHelpProvider(lblErrAirflowTooSmall02, sKeyword)

        '''''Menu items
        sKeyword = "index"
        ' picHelpMnu carries the "index" keyword. The help menu handler passes this control to
        ' ShowHelp, because the menu item itself has no HelpProvider entry.
        SetHelpProvider(picHelpMnu, sKeyword)

    End Sub


    '=================================================================================
    ' Sub SetHelpProvider
    ' Purpose: Sets for a dedicated object the helpprovider
    ' Input: objObject = object to which helpprovider should be added
    '        sHelpKeyword = keyword of the help file
    ' Output: - 
    '=================================================================================
    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String)
        Dim sObject As String
        Dim picControl As PictureBox
        Dim lblControl As Label

        ' If objObject is not a Control, DirectCast throws and the empty Catch discards it. That
        ' control then simply has no help entry, and SetHelp continues with the next one.
        Try
            ' A PictureBox's or a Label's ToString includes its type name, which the tests below
            ' match.
            sObject = objObject.ToString
            ' The keyword is stored before the type test, so any Control gets a keyword even if it
            ' is neither a PictureBox nor a Label; only the help string and cursor depend on the
            ' type.
            HelpProvider1.SetHelpKeyword(DirectCast(objObject, Control), sHelpKeyword)

            ' PictureBox is tested first; a control matching neither text keeps its keyword but
            ' gets no help string or help cursor.
            If sObject.Contains("PictureBox") Then
                picControl = DirectCast(objObject, PictureBox)
                ' A picture box has no caption, so its control Name becomes the help string; a
                ' label uses its visible Text instead.
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), picControl.Name)
                ' The help cursor is the only visual cue that the control reacts to a click with
                ' help.
                picControl.Cursor = Cursors.Help

            ElseIf sObject.Contains("Label") Then
                lblControl = DirectCast(objObject, Label)
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), lblControl.Text)
                lblControl.Cursor = Cursors.Help
            End If

        Catch err As Exception
        End Try

    End Sub


    '=================================================================================
    ' Sub ShowHelp
    ' Purpose: Opens the helpfile for the clicked element/object 
    ' Input: objObject = object which has been clicked
    ' Output: - 
    '=================================================================================
    Private Sub ShowHelp(ByVal objObject As Object)

        ' Device numbers 20 and 21 both open help file 9; every other device uses its own number
        ' as the file number. For example, DeviceNumber 21 raises evShowHelp(9, ...), while
        ' DeviceNumber 28 raises evShowHelp(28, ...).
        If mclsM08HTTSLSNData.DeviceNumber = 20 Or mclsM08HTTSLSNData.DeviceNumber = 21 Then
            'devices sharing help file 9
            RaiseEvent evShowHelp(9, DiagLanguageId, HelpProvider1.GetHelpKeyword(DirectCast(objObject, Control)))
        Else
            ' The keyword is read from HelpProvider1 for the clicked control, so it is whatever
            ' SetHelp stored, including the device 28 variants.
            RaiseEvent evShowHelp(mclsM08HTTSLSNData.DeviceNumber, DiagLanguageId, HelpProvider1.GetHelpKeyword(DirectCast(objObject, Control)))
        End If

    End Sub

    '=================================================================================
    ' Sub picGauge01_Click, ... picGraph02_Click
    ' Purpose: Calls the sub for showing the helpfile 
    ' Input: -
    ' Output: - 
    '=================================================================================

    '=================================================================================
    ' flow rate gauges
    Private Sub picGauge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAirFlow01.Click, picGauge01.Click, lblAirFlow02.Click, picGauge02.Click
        ' sender is the actual clicked control, so one handler can serve all four controls; each
        ' still opens its own keyword.
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' Covers the graphs and detector-state labels of both channels, which all share one keyword in
    ''' SetHelp.
    ''' </summary>
    Private Sub picGraph02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGraph02.Click, lblDetectorState01.Click, picGraph04.Click, lblDetectorState02.Click
        ShowHelp(sender)
    End Sub

    '=================================================================================
    ' Error messages

    Private Sub picErrMainboardComFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardComFault.Click, picErrMainboardComFault.Click
        ' Mainboard indicators have one handler per picture/label pair because there is only one
        ' such pair per error.
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardCommonError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardCommonError.Click, picErrMainboardCommonError.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardWrongSens01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardWrongSens01.Click, picErrMainboardWrongSens01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardWrongSens02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picErrMainboardWrongSens02.Click, lblErrMainboardWrongSens02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardWrongLabel01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardWrongLabel01.Click, picErrMainboardWrongLabel01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardWrongLabel02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardWrongLabel02.Click, picErrMainboardWrongLabel02.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' One handler serves both channels. ShowHelp uses the sender's stored keyword, so merging the
    ''' channels here does not mix up topics.
    ''' </summary>
    Private Sub picErrDetectorFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorFault02.Click, picErrDetectorFault02.Click, lblErrDetectorFault01.Click, picErrDetectorFault01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrProgramFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrProgramFault02.Click, picErrProgramFault02.Click, lblErrProgramFault01.Click, picErrProgramFault01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetectorDusty01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorDusty02.Click, picErrDetectorDusty02.Click, lblErrDetectorDusty01.Click, picErrDetectorDusty01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirPressure01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirPressure02.Click, picErrAirPressure02.Click, lblErrAirPressure01.Click, picErrAirPressure01.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' The detector-communication keyword depends on the device number, but the handler needs no
    ''' branch because the choice was already stored by SetHelp.
    ''' </summary>
    Private Sub picErrDetectorComFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorComFault02.Click, picErrDetectorComFault02.Click, lblErrDetectorComFault01.Click, picErrDetectorComFault01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflowLimit01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowLimit02.Click, picErrAirflowLimit02.Click, lblErrAirflowLimit01.Click, picErrAirflowLimit01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflowTooLarge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowTooLarge02.Click, picErrAirflowTooLarge02.Click, lblErrAirflowTooLarge01.Click, picErrAirflowTooLarge01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflowTooSmall01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowTooSmall02.Click, picErrAirflowTooSmall02.Click, lblErrAirflowTooSmall01.Click, picErrAirflowTooSmall01.Click
        ShowHelp(sender)
    End Sub

    '=================================================================================
    ' MnuHelpToolStripMenuItem1_Click
    ' Purpose: calls the sub for showing the helpfile 
    ' Input: 
    ' Output: 
    '=================================================================================
    Private Sub MnuHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ' The menu item is a ToolStripItem, not a Control, so it cannot be cast in ShowHelp.
        ' picHelpMnu stands in, and the "index" keyword stored on it is used.
        ShowHelp(picHelpMnu)
    End Sub

#End Region

#Region "Measurement Dialog"


#End Region

#Region "Service Dialog"

    '=================================================================================
    ' Sub DataLog
    ' Purpose: Save the collected data
    ' Input:  
    ' Output:  
    '=================================================================================
    Private Sub DataLog()

        Dim iIndex As Integer
        Dim iDetectorIndex As Integer
        Dim iDetectorLoop As Integer
        Dim sFile As String
        ' Upper bound 50 gives 51 slots, more than the 40 rows a two-detector log needs. The
        ' arrays are trimmed to the used length before the event is raised.
        Dim sDescription(50) As String
        Dim sData(50) As String

        ' iDetectorIndex briefly holds the upper bound (50) to drive the clearing loop. It is
        ' reused afterwards as the per-detector loop variable.
        iDetectorIndex = sDescription.GetUpperBound(0)

        'Clears the data array
        For iIndex = 0 To iDetectorIndex
            ' Clearing leaves every slot holding an empty string rather than Nothing.
            sDescription(iIndex) = ""
            sData(iIndex) = ""
        Next


        With mclsM08HTTSLSNData
            'Collect the measurement log
            iDetectorLoop = .NumberOfDetectorsExpected

            ' Only one or two expected detectors produce a log. Any other count (0, negative, 3 or
            ' more) skips everything, so no event is raised and no file is named.
            If iDetectorLoop >= 1 And iDetectorLoop <= 2 Then
                ' iIndex starts at -1 and is incremented before each write, so the first row lands
                ' at 0 and iIndex always ends as the index of the last row written.
                iIndex = -1


                ' Rows are grouped by quantity, not by detector. With two detectors the order is
                ' smoke 1, smoke 2, sensitivity 1, sensitivity 2, and so on: nine quantity blocks
                ' give nine rows per detector.
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    ' Each description is the channel-01 caption, the 1-based detector number and
                    ' a unit. Detector index 1 gives caption & " 2 [%/m]". "#0.000" keeps three
                    ' decimals, so 0.5 becomes "0.500".
                    sDescription(iIndex) = fraSmokelevel01.Text & " " & iDetectorIndex + 1 & " [%/m]"
                    sData(iIndex) = Format(.SmokeLevel(iDetectorIndex), "#0.000")
                Next
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = lblSensitivityD01.Text & " " & iDetectorIndex + 1 & " [%/m]"
                    sData(iIndex) = Format(.Sensitivity(iDetectorIndex), "#0.000")
                Next
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = fraTemperature01.Text & " " & iDetectorIndex + 1 & " [°C]"
                    ' "#0.0" rounds to one decimal, so 23.46 becomes "23.5".
                    sData(iIndex) = Format(.Temperature(iDetectorIndex), "#0.0")
                Next
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = fraAirFlow01.Text & " " & iDetectorIndex + 1 & " [%]"
                    ' "#0" rounds to a whole number, so 47.6 becomes "48"; the chamber value below
                    ' is formatted the same way.
                    sData(iIndex) = Format(.AirflowValue(iDetectorIndex), "#0")
                Next
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = fraDetectorState01.Text & " " & iDetectorIndex + 1 & " [%]"
                    sData(iIndex) = Format(.ChamberValueAbsolute(iDetectorIndex), "#0")
                Next
                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = lblAlarmLevel01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                    ' The LED states are assigned directly and converted to strings by the
                    ' assignment, without a Format pattern.
                    sData(iIndex) = .LEDMainAlarm(iDetectorIndex)
                Next

                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = lblAlarmPreLevel01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                    sData(iIndex) = .LEDPreAlarm(iDetectorIndex)
                Next

                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = lblAlarmInfoLevel01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                    sData(iIndex) = .LEDInfoAlarm(iDetectorIndex)
                Next

                For iDetectorIndex = 0 To iDetectorLoop - 1
                    iIndex += 1
                    sDescription(iIndex) = lblLEDFault01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                    ' This row is inverted: RelayFault equal to 1 logs 0, and any other value logs
                    ' 1.
                    If .RelayFault(iDetectorIndex) = 1 Then
                        sData(iIndex) = 0
                    Else
                        sData(iIndex) = 1
                    End If
                Next

                'display detector error flags

                iIndex += 1
                ' The six mainboard rows follow, written once whatever the detector count. They
                ' read ErrorFlagsMainboard indices 3, 10, 11, 2, 8 and 9 in that order, each
                ' logged as 1 when set and 0 otherwise.
                sDescription(iIndex) = lblErrMainboardCommonError.Text & " [0/1]"
                If .ErrorFlagsMainboard(3) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If

                iIndex += 1
                sDescription(iIndex) = lblErrMainboardWrongSens01.Text & " [0/1]"
                If .ErrorFlagsMainboard(10) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                iIndex += 1
                sDescription(iIndex) = lblErrMainboardWrongSens02.Text & " [0/1]"
                If .ErrorFlagsMainboard(11) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                iIndex += 1
                sDescription(iIndex) = lblErrMainboardComFault.Text & " [0/1]"
                If .ErrorFlagsMainboard(2) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                iIndex += 1
                sDescription(iIndex) = lblErrMainboardWrongLabel01.Text & " [0/1]"
                If .ErrorFlagsMainboard(8) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                iIndex += 1
                sDescription(iIndex) = lblErrMainboardWrongLabel02.Text & " [0/1]"
                If .ErrorFlagsMainboard(9) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If

                'detector 1 errors
                iDetectorIndex = 0
                iIndex += 1
                sDescription(iIndex) = lblErrDetectorFault01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                ' iDetectorIndex was left at iDetectorLoop by the last For loop and is reset to 0
                ' above, so the detector-1 descriptions print "1".
                If .ErrorFlagsDetector01(iDetectorIndex) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                ' Each detector-2 row follows directly after its detector-1 row and is added only
                ' when two detectors are expected. Its label is the channel-02 caption with a
                ' literal " 2".
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrDetectorFault02.Text & " 2 [0/1]"
                    If .ErrorFlagsDetector02(0) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrProgramFault01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                ' ErrorFlagsDetector01 and ErrorFlagsDetector02 are read at the same indices for a
                ' given error: 0 fault, 1 program fault, 2 dusty, 3 air pressure, 4 airflow limit.
                If .ErrorFlagsDetector01(1) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrProgramFault02.Text & " 2 [0/1]"
                    If .ErrorFlagsDetector02(1) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrDetectorDusty01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                If .ErrorFlagsDetector01(2) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrDetectorDusty02.Text & " 2 [0/1]"
                    If .ErrorFlagsDetector02(2) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrAirPressure01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                If .ErrorFlagsDetector01(3) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrAirPressure02.Text & " 2 [0/1]"
                    If .ErrorFlagsDetector02(3) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrDetectorComFault01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                ' The detector-communication rows read ErrorFlagsMainboard rather than the
                ' per-detector arrays: index 0 for detector 1 and index 1 for detector 2.
                If .ErrorFlagsMainboard(0) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrDetectorComFault02.Text & " 2 [0/1]"
                    If .ErrorFlagsMainboard(1) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrAirflowLimit01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                If .ErrorFlagsDetector01(4) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrAirflowLimit02.Text & " 2 [0/1]"
                    If .ErrorFlagsDetector02(4) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrAirflowTooLarge01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                ' Airflow-too-large also comes from ErrorFlagsMainboard, index 13 for detector 1
                ' and 15 for detector 2. Airflow-too-small below uses 12 and 14.
                If .ErrorFlagsMainboard(13) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrAirflowTooLarge02.Text & " 2 [0/1]"
                    If .ErrorFlagsMainboard(15) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                'detector 1 errors
                iIndex += 1
                sDescription(iIndex) = lblErrAirflowTooSmall01.Text & " " & iDetectorIndex + 1 & " [0/1]"
                If .ErrorFlagsMainboard(12) Then
                    sData(iIndex) = 1
                Else
                    sData(iIndex) = 0
                End If
                If iDetectorLoop = 2 Then
                    'detector 2 errors
                    iIndex += 1
                    sDescription(iIndex) = lblErrAirflowTooSmall02.Text & " 2 [0/1]"
                    If .ErrorFlagsMainboard(14) Then
                        sData(iIndex) = 1
                    Else
                        sData(iIndex) = 0
                    End If
                End If

                ' ReDim Preserve cuts both arrays to iIndex + 1 entries so only written rows are
                ' passed on. One detector gives 9 + 6 + 8 = 23 rows (iIndex 22), two detectors
                ' give 18 + 6 + 16 = 40 rows (iIndex 39).
                ReDim Preserve sDescription(iIndex)
                ReDim Preserve sData(iIndex)

                ' The detector count is appended to DeviceSaveName, so one- and two-detector logs
                ' are written under different names.
                sFile = .DeviceSaveName & iDetectorLoop
                ' The arrays are passed in matching order, so description(i) labels data(i). Only
                ' the first detector's serial number is sent, even when two detectors are logged.
                RaiseEvent evLogData("", sFile, 5, sDescription, sData, mclsM08HTTSLSNData.DeviceName, mclsM08HTTSLSNData.SerialNumberDetector(0))

            End If

        End With


    End Sub

#End Region

#Region "Close this form and save settings"
    '=================================================================================
    'Autosave sub which gets used when form is closed
    Private Sub frmM08HTTSLSNDisplay_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any exception from AutoSave is discarded, and the handler never sets e.Cancel, so the
        ' form always closes.
        Try
            ' A non-empty msLoadedFileName skips autosave entirely. Otherwise miAutosaveCounter is
            ' reset to 0 just before AutoSave is called.
            If msLoadedFileName = "" Then
                'normal run mode, no replay
                miAutosaveCounter = 0
                AutoSave()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
