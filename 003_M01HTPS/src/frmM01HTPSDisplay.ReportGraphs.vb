' Partial form code that builds the text report, switches temperature and smoke units, draws the
' scales beside the bargraphs and gauge, drives the status LEDs and sends reset commands. Most
' handlers read the current device values from mclsM01HTPSData, refresh the labels and raise an
' event (evShowRtxReport, evSetUnit, evSetTemperature, evMakeDataTX and others) for the listener
' to act on. mbLastKnownDTRState is shared by the COM port menu and the two detector items, so
' their check marks always show opposite states. bBlink is toggled by the blink timer and decides
' which half of the flash cycle the LEDs show. The frame Paint handlers place tick marks and scale
' labels using the geometry of the picture boxes they frame, so the labels follow any resize of
' the graph.
Imports CommonRes.ModCommonRes
Imports CommonRes.clsCommonRessources
Imports M01HTPS.ModGlobalConst
Imports M01HTPS.Language.ModLanguageIDs
Imports M01HTPS.Language.ModLanguageLabels
Imports M01HTPS.Language.clsLanguage
Imports M01HTPS.ModGlobalEnum

Partial Public Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the report line by line into sTXT and hands it, with a small formatting table, to the
    ''' listener of evShowRtxReport. Lines are added only for the features the device reports
    ''' (smoke, air flow, detector state, logic sensitivity), so the report length varies. Nothing
    ''' is raised when the comment dialog is not confirmed with OK.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click
        ' sTXT gets upper bound 150, so it has 151 slots; slots beyond the last filled index stay
        ' Nothing and are passed along with the array.
        Const cintMaxLines As Integer = 150

        Dim sTXT(cintMaxLines) As String    ' max lines
        Dim sSYM(,) As String
        Dim iIndex As Integer

        ' The dialog collects up to two free-text comment lines that are printed above the device
        ' header.
        Dim objComment As New frmReportComment
        objComment.Text = msLang_frmReportCommentHeadline
        objComment.Icon = My.Resources.IconLupe_PA
        ' MAIN WINDOW REPORT
        If objComment.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                With mclsM01HTPSData
                    ' Starts at -1 because every line is added by incrementing first and then
                    ' writing, so the first line lands in slot 0.
                    iIndex = -1

                    ' An empty comment box adds no line at all, so the header moves up instead of
                    ' leaving a blank line.
                    If objComment.txtComment1.Text <> "" Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = objComment.txtComment1.Text
                    End If
                    If objComment.txtComment2.Text <> "" Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = objComment.txtComment2.Text
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = LIN

                    iIndex = iIndex + 1
                    ' F_BOLD is appended to heading lines here and below, unlike the label/value
                    ' lines, which are joined with vbTab.
                    sTXT(iIndex) = .DeviceName & F_BOLD

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    sTXT(iIndex) = lblSerialDeviceD.Text & vbTab & lblSerialDevice.Text

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    ' Two timestamps are reported: the moment the report is built and the device
                    ' timestamp held by the data object.
                    sTXT(iIndex) = msLang_PrintDate & vbTab & CStr(Now)

                    iIndex = iIndex + 1
                    sTXT(iIndex) = fraStatus.Text & vbTab & CStr(.DeviceTimeStamp)

                    iIndex = iIndex + 1
                    sTXT(iIndex) = LIN

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    sTXT(iIndex) = TabPage1.Text & F_BOLD

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    ' The value columns are copied from the labels already on screen, so the
                    ' report shows the same formatting and units as the form.
                    If .HasSmoke Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = fraSmokelevel.Text & vbTab & lblSmokelevel.Text
                    End If

                    ' With air flow the line shows the air flow value with the temperature in
                    ' brackets; without it only the temperature is printed under the other frame
                    ' caption.
                    If .HasAirFlow Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = fraAirFlow01.Text & vbTab & lblAirFlow01.Text & " (" & lblTemperature.Text & ")"
                    Else
                        iIndex = iIndex + 1
                        sTXT(iIndex) = fraAirFlow.Text & vbTab & lblTemperature.Text
                    End If

                    If .HasSmoke And .HasDetectorState Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = fraDetectorState01.Text & vbTab & lblDetectorState01.Text
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    ' The alarm relay is marked "X" only when Relay2Alarm equals 1; any other
                    ' value prints "-".
                    If .Relay2Alarm = 1 Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblRelayAlarmMain.Text & vbTab & "X"
                    Else
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblRelayAlarmMain.Text & vbTab & "-"
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = lblRelayFault.Text & vbTab
                    ' manual double Tab due to fault description
                    If DiagLanguageId = 2 Then sTXT(iIndex) = sTXT(iIndex) & vbTab

                    ' For the fault relay the test is the reverse: "X" is printed when Relay1Fault
                    ' is 0 and "-" for any other value.
                    If .Relay1Fault = 0 Then
                        sTXT(iIndex) = sTXT(iIndex) & "X"
                    Else
                        sTXT(iIndex) = sTXT(iIndex) & "-"
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    sTXT(iIndex) = TabPage3.Text & F_BOLD

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    If .HasSmoke Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblSensitivityD.Text & vbTab & lblSensitivity.Text
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblAlarmDelayD.Text & vbTab & lblAlarmDelay.Text
                    End If

                    If .HasAirFlow Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblAirflowThresholdD.Text & vbTab & lblAirflowThreshold.Text
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblFaultDelayD.Text & vbTab & lblFaultDelay.Text
                    End If

                    ' Fault latch and logic sensitivity are read from the check boxes on the form,
                    ' not from the data object.
                    If chkFaultLatch.Checked Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblFaultLatchD.Text & vbTab & msLang_On
                    Else
                        iIndex = iIndex + 1
                        sTXT(iIndex) = lblFaultLatchD.Text & vbTab & msLang_Off
                    End If

                    If .HasSmoke And .HasLogicSens Then
                        If chkLogicSens.Checked Then
                            iIndex = iIndex + 1
                            sTXT(iIndex) = lblLogicSensD.Text & vbTab & msLang_On
                        Else
                            iIndex = iIndex + 1
                            sTXT(iIndex) = lblLogicSensD.Text & vbTab & msLang_Off
                        End If
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    sTXT(iIndex) = lblSoftwareD.Text & vbTab & lblSoftware.Text

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    ' The air flow status block appears only for devices with air flow; it uses
                    ' three tab-separated columns like the error table below.
                    If .HasAirFlow Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = fraMessagesStatus.Text & F_BOLD

                        iIndex = iIndex + 1
                        sTXT(iIndex) = ""

                        If .StatusAirflowTooLarge Then
                            iIndex = iIndex + 1
                            ' The " " middle column keeps the status text in the same third column
                            ' as the error texts, which use two marker columns.
                            sTXT(iIndex) = "X" & vbTab & " " & vbTab & lblStatusAirflowTooLarge.Text
                        Else
                            iIndex = iIndex + 1
                            sTXT(iIndex) = "-" & vbTab & " " & vbTab & lblStatusAirflowTooLarge.Text
                        End If

                        If .StatusAirflowTooSmall Then
                            iIndex = iIndex + 1
                            sTXT(iIndex) = "X" & vbTab & " " & vbTab & lblStatusAirflowTooSmall.Text
                        Else
                            iIndex = iIndex + 1
                            sTXT(iIndex) = "-" & vbTab & " " & vbTab & lblStatusAirflowTooSmall.Text
                        End If

                        iIndex = iIndex + 1
                        sTXT(iIndex) = ""
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = fraMessages.Text & F_BOLD

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    ' These three legend lines put the current-error and saved-error captions
                    ' above the two marker columns that GetErrorMessage4Report produces.
                    iIndex = iIndex + 1
                    sTXT(iIndex) = lblErrActLegend.Text

                    iIndex = iIndex + 1
                    sTXT(iIndex) = "|" & vbTab & lblErrSavLegend.Text

                    iIndex = iIndex + 1
                    sTXT(iIndex) = "|" & vbTab & "|"

                    iIndex = iIndex + 1
                    ' Each error row shows its current state in the first column and its saved
                    ' state in the second; rows for detector dust and air flow limit appear only
                    ' when the device has those features.
                    sTXT(iIndex) = GetErrorMessage4Report(.ErrDetectorFault, .ErrDetectorFaultSaved, lblErrDetectorFault.Text)

                    iIndex = iIndex + 1
                    sTXT(iIndex) = GetErrorMessage4Report(.ErrProgramFault, .ErrProgramFaultSaved, lblErrProgramFault.Text)

                    If .HasDetectorState Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = GetErrorMessage4Report(.ErrDetectorDusty, .ErrDetectorDustySaved, lblErrDetectorDusty.Text)
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = GetErrorMessage4Report(.ErrAirPressure, .ErrAirPressureSaved, lblErrAirPressure.Text)

                    If .HasAirFlow Then
                        iIndex = iIndex + 1
                        sTXT(iIndex) = GetErrorMessage4Report(.ErrAirflowLimit, .ErrAirflowLimitSaved, lblErrAirflowLimit.Text)
                    End If

                    iIndex = iIndex + 1
                    sTXT(iIndex) = ""

                    iIndex = iIndex + 1
                    sTXT(iIndex) = LIN

                    ' Two-row table, each row pairing a search term with F_ITAL; it goes to the
                    ' report listener together with the text lines.
                    ReDim sSYM(1, 1)
                    sSYM(0, 0) = "PRO·SENS"
                    sSYM(0, 1) = F_ITAL
                    sSYM(1, 0) = "FUSION"
                    sSYM(1, 1) = F_ITAL

                    ' The menu caption, the device save name, the filled line array and the table
                    ' are passed on; the form itself does not display the report.
                    RaiseEvent evShowRtxReport(MnuReportToolStripMenuItem.Text, .DeviceSaveName, sTXT, sSYM)
                End With
            Catch ex As Exception
            End Try
        End If
        ' The dialog is disposed on both the OK and the cancel path, and the empty Catch above
        ' still lets execution reach this line.
        objComment.Dispose()
    End Sub

    ''' <summary>
    ''' Formats one error row as two marker columns and the text. Example: active False and saved
    ''' True gives "-", tab, "X", tab and then the error text.
    ''' </summary>
    Private Function GetErrorMessage4Report(ByVal bErrActually As Boolean, ByVal bErrSaved As Boolean, ByVal sErrText As String) As String
        If bErrActually And bErrSaved Then
            Return "X" & vbTab & "X" & vbTab & sErrText
        ElseIf bErrActually Then
            Return "X" & vbTab & "-" & vbTab & sErrText
        ElseIf bErrSaved Then
            Return "-" & vbTab & "X" & vbTab & sErrText
        Else
            Return "-" & vbTab & "-" & vbTab & sErrText
        End If
    End Function

    ''' <summary>
    ''' Opening the COM port menu enables both detector items and syncs their check marks with
    ''' mbLastKnownDTRState before raising evCOMPort.
    ''' </summary>
    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click
        MnuDetector1ToolStripMenuItem.Enabled = True
        MnuDetector2ToolStripMenuItem.Enabled = True
        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState

        RaiseEvent evCOMPort()
    End Sub

    ''' <summary>
    ''' Fills a 17-byte array: slots 4 to 12 and 14 to 16 get fixed values, while slots 0 to 3 and
    ''' 13 stay 0. The array is handed unchanged to the evLanguage listener.
    ''' </summary>
    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click
        Dim obytLanguage(16) As Byte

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

    ''' <summary>
    ''' The check marks are exclusive, the listener gets 0 for this choice, and the label is rebuilt
    ''' at once from the stored temperature. Example: 21.46 formatted with "#0.0" gives "21.5",
    ''' followed by the language label text.
    ''' </summary>
    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False
        RaiseEvent evSetTemperature(0)
        lblTemperature.Text = Format(mclsM01HTPSData.Temperature, "#0.0") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(17))
    End Sub

    ''' <summary>
    ''' Same as the Celsius handler but raises 1 and converts the stored value with
    ''' mclsCR.Celsius2Fahrenheit before appending a different language label.
    ''' </summary>
    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True
        RaiseEvent evSetTemperature(1)
        lblTemperature.Text = mclsCR.Celsius2Fahrenheit(mclsM01HTPSData.Temperature, 1) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(18))
    End Sub

    ''' <summary>
    ''' Raises unit 1 and then rebuilds the smoke level, the sensitivity and the top graph label so
    ''' they match the new unit without waiting for new data.
    ''' </summary>
    Private Sub MnuMetricToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMetricToolStripMenuItem.Click
        MnuMetricToolStripMenuItem.Checked = True
        MnuImperialToolStripMenuItem.Checked = False
        ' Sensitivity is stored scaled by 1000. Example: 2500 becomes 2.5, which "#0.000" formats
        ' as "2.500".
        RaiseEvent evSetUnit(1)

        ' A NaN smoke level shows a fixed language text instead of a number, so no value is
        ' formatted for it.
        If Not Single.IsNaN(mclsM01HTPSData.SmokeLevelPercentMeter) Then
            lblSmokelevel.Text = Format(mclsM01HTPSData.SmokeLevelPercentMeter, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(49))
        Else
            lblSmokelevel.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(58))
        End If

        ' sensitivity
        lblSensitivity.Text = Format(mclsM01HTPSData.Sensitivity / 1000, "#0.000") & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(49))

        ' in case of non-smoke-version axis from 0 to 10% and sensitivity not visible an graph
        If mclsM01HTPSData.HasSmoke Then
            ' The top scale label of graph 1 shows the sensitivity, so the scale's upper end reads
            ' as the sensitivity value in the chosen unit.
            lblGraph01_10.Text = lblSensitivity.Text
        Else
            lblGraph01_10.Text = "10"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the metric handler with unit 2; values go through mclsCR.ObsConverter and get the
    ''' imperial unit label.
    ''' </summary>
    Private Sub MnuImperialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuImperialToolStripMenuItem.Click
        MnuMetricToolStripMenuItem.Checked = False
        MnuImperialToolStripMenuItem.Checked = True
        RaiseEvent evSetUnit(2)

        If Not Single.IsNaN(mclsM01HTPSData.SmokeLevelPercentMeter) Then
            lblSmokelevel.Text = mclsCR.ObsConverter(mclsM01HTPSData.SmokeLevelPercentMeter, False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(50))
        Else
            lblSmokelevel.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(58))
        End If

        ' The scaled sensitivity is cast to Single before conversion because ObsConverter receives
        ' the same type as the smoke level.
        lblSensitivity.Text = mclsCR.ObsConverter(CSng(mclsM01HTPSData.Sensitivity / 1000), False) & " " & GetLanguageTableLabelText(LABELPREFIX & CStr(50))

        ' in case of non-smoke-version axis from 0 to 10% and sensitivity not visible an graph
        If mclsM01HTPSData.HasSmoke Then
            lblGraph01_10.Text = lblSensitivity.Text
        Else
            lblGraph01_10.Text = "10"
        End If
    End Sub

    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        Dim sV As String = Me.ProductVersion
        Dim iIdx As Integer

        Try
            ' Without a dot LastIndexOf returns -1, Substring throws, and the Catch keeps the full
            ' version string.
            iIdx = sV.LastIndexOf(".")
            sV = sV.Substring(0, iIdx)
        Catch ex As Exception
        End Try

        RaiseEvent evShowInfo(mclsM01HTPSData.DeviceName, "V" & sV)
    End Sub

    ''' <summary>
    ''' Detector 1 corresponds to DTR True and detector 2 to DTR False; the stored state is updated
    ''' first so the COM port menu shows it the next time it opens.
    ''' </summary>
    Private Sub MnuDetector1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDetector1ToolStripMenuItem.Click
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

    Private Sub MnuMessagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMessagesToolStripMenuItem.Click
    End Sub

    Private Sub MnuLoggerShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoggerShowToolStripMenuItem.Click
        RaiseEvent evShowLogger()
    End Sub

    ''' <summary>
    ''' The bargraph object paints itself with its own stored percentage, so a repaint only redraws
    ''' the last value given to it.
    ''' </summary>
    Private Sub picGraph01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph01.Paint
        With mclsGraph01
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With
    End Sub

    ''' <summary>
    ''' Labels for graph 1 read 0 to 10 without a unit; the unit handlers may later overwrite the
    ''' top label with the sensitivity.
    ''' </summary>
    Private Sub SetGraph01_Scale_0_10()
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
        lblGraph01_10.Text = "10"
    End Sub

    ''' <summary>
    ''' Draws 11 tick marks on the frame left of picGraph01 and moves each scale label so its text
    ''' sits centred on its mark. Nothing is drawn unless the picture box has a single border.
    ''' </summary>
    Private Sub fraGraph01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph01.Paint
        With picGraph01
            If .BorderStyle = BorderStyle.FixedSingle Then
                Dim dblPix As Double
                Dim iYpos As Integer
                Dim iYbase As Integer
                Dim iLoop As Integer

                ' One percent of height in pixels, leaving out the two border lines. Example:
                ' Height 202 gives 2.0 pixels per percent.
                dblPix = (.Height - 2) / 100
                iYbase = .Top + .Height - 1
                For iLoop = 0 To 10 ' 0% to 10%
                    ' plot mark
                    iYpos = CInt(iYbase - dblPix * iLoop * 100 / 10)
                    ' With Top 10 and Height 202 the base is 211; step 5 lands at 111, and step 10
                    ' lands at 11, which the extra pixel moves to 10, the top edge of the box.
                    If iLoop = 10 Then iYpos = iYpos - 1
                    ' A pen and a graphics object are created and disposed on each pass; the lines
                    ' are drawn on the frame, outside the area that PaintEventArgs refers to.
                    Dim myPen As New Pen(Color.Black)
                    Dim myGraphics As Graphics = fraGraph01.CreateGraphics()
                    myGraphics.DrawLine(myPen, .Left - 8, iYpos, .Left, iYpos)
                    myPen.Dispose()
                    myGraphics.Dispose()

                    ' label position = mark position - 7
                    Select Case iLoop
                        Case 0
                            lblGraph01_0.Top = iYpos - 7
                        Case 1
                            lblGraph01_1.Top = iYpos - 7
                        Case 2
                            lblGraph01_2.Top = iYpos - 7
                        Case 3
                            lblGraph01_3.Top = iYpos - 7
                        Case 4
                            lblGraph01_4.Top = iYpos - 7
                        Case 5
                            lblGraph01_5.Top = iYpos - 7
                        Case 6
                            lblGraph01_6.Top = iYpos - 7
                        Case 7
                            lblGraph01_7.Top = iYpos - 7
                        Case 8
                            lblGraph01_8.Top = iYpos - 7
                        Case 9
                            lblGraph01_9.Top = iYpos - 7
                        Case 10
                            lblGraph01_10.Top = iYpos - 7
                    End Select
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' NaN air flow is drawn as 0; any other value is rounded to an integer percent by CInt, which
    ''' rounds halves to even, so 42.5 gives 42.
    ''' </summary>
    Private Sub picGauge01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGauge01.Paint
        With mclsM01HTPSData
            If Not Single.IsNaN(.AirFlowPercent) Then
                mclsGauge01.GaugePaint(e, picGauge01, CInt(.AirFlowPercent))
            Else
                mclsGauge01.GaugePaint(e, picGauge01, 0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws 21 left-side ticks, one every 5 percent, and three longer marks on the right side at
    ''' 20, 50 and 80 percent with their labels.
    ''' </summary>
    Private Sub fraGauge01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGauge01.Paint
        With picGauge01
            If .BorderStyle = BorderStyle.FixedSingle Then
                Dim dblPix As Double
                Dim iYpos As Integer
                Dim iYbase As Integer
                Dim iLoop As Integer

                dblPix = (.Height - 2) / 100
                iYbase = .Top + .Height - 1
                For iLoop = 0 To 20 ' 0% to 100% in steps of 5%
                    ' plot mark every 5%
                    iYpos = CInt(iYbase - dblPix * iLoop * 5)
                    If iLoop = 20 Then iYpos = iYpos - 1
                    Dim myPen As New Pen(Color.Black)
                    Dim myGraphics As Graphics = fraGauge01.CreateGraphics()
                    myGraphics.DrawLine(myPen, .Left - 8, iYpos, .Left, iYpos)
                    myPen.Dispose()
                    myGraphics.Dispose()
                Next


                ' marks and text at right side: 20%, 50% and 80%
                For iLoop = 0 To 2
                    ' Only the three right-side labels are moved; the left ticks have no labels.
                    Select Case iLoop
                        Case 0
                            iYpos = CInt(iYbase - dblPix * 20)
                            ' label position = mark position - 7
                            lblGauge01_0.Top = iYpos - 7
                        Case 1
                            iYpos = CInt(iYbase - dblPix * 50)
                            ' label position = mark position - 7
                            lblGauge01_1.Top = iYpos - 7
                        Case 2
                            iYpos = CInt(iYbase - dblPix * 80)
                            ' label position = mark position - 7
                            lblGauge01_2.Top = iYpos - 7
                    End Select

                    ' increase line length by 8 Pixels to make it better visible
                    Dim myPen As New Pen(Color.Black)
                    Dim myGraphics As Graphics = fraGauge01.CreateGraphics()
                    ' The right marks start at the right edge of the picture box and extend 8
                    ' pixels outward.
                    myGraphics.DrawLine(myPen, _
                                        .Left + .Width, _
                                        iYpos, _
                                        .Left + .Width + 8, _
                                        iYpos)
                    myPen.Dispose()
                    myGraphics.Dispose()
                Next
            End If
        End With
    End Sub

    Private Sub picGraph02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph02.Paint
        With mclsGraph02
            .BargraphPaint(e, picGraph02, .BargraphPercentValue)
        End With
    End Sub

    ''' <summary>
    ''' Graph 2 uses a percent scale from 0 to 100 in steps of 10, each label ending with " %".
    ''' </summary>
    Private Sub SetGraph02_Scale_0_10()
        Dim strUnit As String

        strUnit = " %"
        lblGraph02_0.Text = "0" & strUnit
        lblGraph02_1.Text = "10" & strUnit
        lblGraph02_2.Text = "20" & strUnit
        lblGraph02_3.Text = "30" & strUnit
        lblGraph02_4.Text = "40" & strUnit
        lblGraph02_5.Text = "50" & strUnit
        lblGraph02_6.Text = "60" & strUnit
        lblGraph02_7.Text = "70" & strUnit
        lblGraph02_8.Text = "80" & strUnit
        lblGraph02_9.Text = "90" & strUnit
        lblGraph02_10.Text = "100" & strUnit
    End Sub

    ''' <summary>
    ''' Same tick and label layout as graph 1, applied to picGraph02 and its own labels.
    ''' </summary>
    Private Sub fraGraph02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph02.Paint
        With picGraph02
            If .BorderStyle = BorderStyle.FixedSingle Then
                Dim dblPix As Double
                Dim iYpos As Integer
                Dim iYbase As Integer
                Dim iLoop As Integer

                dblPix = (.Height - 2) / 100
                iYbase = .Top + .Height - 1
                For iLoop = 0 To 10 ' 0% to 100%
                    ' plot mark
                    iYpos = CInt(iYbase - dblPix * iLoop * 100 / 10)
                    If iLoop = 10 Then iYpos = iYpos - 1
                    Dim myPen As New Pen(Color.Black)
                    Dim myGraphics As Graphics = fraGraph02.CreateGraphics()
                    myGraphics.DrawLine(myPen, .Left - 8, iYpos, .Left, iYpos)
                    myPen.Dispose()
                    myGraphics.Dispose()

                    ' label position = mark position - 7
                    Select Case iLoop
                        Case 0
                            lblGraph02_0.Top = iYpos - 7
                        Case 1
                            lblGraph02_1.Top = iYpos - 7
                        Case 2
                            lblGraph02_2.Top = iYpos - 7
                        Case 3
                            lblGraph02_3.Top = iYpos - 7
                        Case 4
                            lblGraph02_4.Top = iYpos - 7
                        Case 5
                            lblGraph02_5.Top = iYpos - 7
                        Case 6
                            lblGraph02_6.Top = iYpos - 7
                        Case 7
                            lblGraph02_7.Top = iYpos - 7
                        Case 8
                            lblGraph02_8.Top = iYpos - 7
                        Case 9
                            lblGraph02_9.Top = iYpos - 7
                        Case 10
                            lblGraph02_10.Top = iYpos - 7
                    End Select
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves objFrame to the height that dblAlarmLevel takes on a bargraph spanning the given min
    ''' and max. It returns False when the level is outside that range, the range is zero, or an
    ''' exception occurs. The geometry always comes from picGraph01, whichever frame is passed.
    ''' </summary>
    Private Function SetAlarmLevelPosition(ByRef objFrame As Panel, _
                                        ByVal dblAlarmLevel As Double, _
                                        ByVal dblBargraphMin As Double, _
                                        ByVal dblBargraphMax As Double) As Boolean
        ' set Alarm and Warn Levels LINE
        ' set min and max value of bargraph
        Dim dblPix As Double
        Dim iYbase As Integer
        Dim dblOnePercent As Double
        Dim dblRelativePos As Double
        Dim dblAbsolutePos As Double

        ' Levels exactly equal to min or max are inside the range and get placed.
        If dblAlarmLevel < dblBargraphMin Or dblAlarmLevel > dblBargraphMax Then
            Return False
        Else
            ' set Alarm and Warning visible
            objFrame.Visible = True
            ' Visible is set before the position is computed, and the later False returns do not
            ' reset it.
            Try
                ' 100% of graph are picGraph01.Height - 2 lines
                ' 0% < 1 Line
                iYbase = picGraph01.Top + picGraph01.Height - 1
                ' Uses the same base row and pixels-per-percent as the graph 1 scale, so the line
                ' lines up with the tick marks.
                dblPix = (picGraph01.Height - 2) / 100

                ' All Smoke Levels between Minimum and Maximum Bargraph range
                ' Calculate Alarm and Warnlevel position
                ' 1% vertical = ?% Percent in one line
                dblOnePercent = (dblBargraphMax - dblBargraphMin) / 100
                ' Zero only when min equals max. Example: min 0, max 10 and level 2.5 give 0.1 per
                ' percent and a relative position of 25; at 2.0 pixels per percent the frame top
                ' is the base minus picAlarmLevelLine.Top minus 50, with one more pixel up when
                ' the level equals max.
                If dblOnePercent = 0 Then Return False

                ' Calculate relative Alarm- and Warnlevel percentage
                ' of graph
                dblRelativePos = (dblAlarmLevel - dblBargraphMin) / dblOnePercent

                ' Calculate absolute Pixels of graph
                dblAbsolutePos = dblPix * dblRelativePos

                ' handle special case: Alarmlevel = max AlarmLevel
                If dblAlarmLevel = dblBargraphMax Then
                    ' place line inside of bargraph
                    objFrame.Top = CInt(iYbase - picAlarmLevelLine.Top - dblAbsolutePos - 1)
                Else
                    ' otherwise place line one pixel above bargraph
                    objFrame.Top = CInt(iYbase - picAlarmLevelLine.Top - dblAbsolutePos)
                End If

                Return True
            Catch ex As Exception
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Ends one flash of the receive LED: back to white, and the timer stops so it fires only once
    ''' per flash.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub

    ''' <summary>
    ''' Green flash; the timer tick turns the LED back to white.
    ''' </summary>
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Same one-shot flash as Led_RX_On but in yellow.
    ''' </summary>
    Private Sub Led_RX_Online()
        picLED_RX.BackColor = Color.Yellow
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick flips bBlink, so the LEDs below switch between their colour and white on alternate
    ''' ticks.
    ''' </summary>
    Private Sub tmrBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBlink.Tick
        bBlink = Not bBlink

        With mclsM01HTPSData
            ' is PowerLED on
            If bBlink Then
                ' The power LED blinks only when LEDPower is 0; for other values this handler
                ' leaves its colour unchanged.
                If .LEDPower = 0 Then
                    picLEDPower.BackColor = Color.Lime
                End If
                ' Fault and alarm LEDs blink for state values 1 and 2; for other values this
                ' handler does not touch them.
                If .LEDFault = 2 Or .LEDFault = 1 Then
                    picLEDFault.BackColor = Color.Yellow
                End If
                If .LEDAlarm = 2 Or .LEDAlarm = 1 Then
                    picLEDAlarmLevel.BackColor = Color.Red
                End If
            Else
                If .LEDPower = 0 Then
                    picLEDPower.BackColor = Color.White
                End If
                If .LEDFault = 2 Or .LEDFault = 1 Then
                    picLEDFault.BackColor = Color.White
                End If
                If .LEDAlarm = 2 Or .LEDAlarm = 1 Then
                    picLEDAlarmLevel.BackColor = Color.White
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sends a two-byte command to the listener: the device number and then code 1 for the alarm
    ''' reset.
    ''' </summary>
    Private Sub btnResetAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAlarm.Click
        Dim obytTX(1) As Byte

        ' Prepare TX data
        obytTX(0) = mclsM01HTPSData.DeviceNumber
        obytTX(1) = 1

        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub

    ''' <summary>
    ''' Same layout as the alarm reset, but code 2 resets the messages.
    ''' </summary>
    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click
        Dim obytTX(1) As Byte

        ' Prepare TX data
        obytTX(0) = mclsM01HTPSData.DeviceNumber
        obytTX(1) = 2

        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub


End Class
