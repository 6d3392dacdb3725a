' Drives the form for one connected device: the constructor and the Load handler fill its controls
' with localized strings from maText, lay out the relay-module checkbox grids and place the
' gauges. The exchange with the device then runs in two directions. tmrAutoSend's tick sends
' either a broadcast, while a device search is active, or the next queued command through
' frmMain.MakeDataTX. DataIn takes each reply, decodes it into gclsTMuSData and moves mbytCmdNext
' through a fixed order, 1, 2, 4, 5, 7, 8 and back to 2, sending the next frame at once. A pending
' user command in mbytCmdUser is sent in place of the polled command, only once. Every outgoing
' frame starts with the device number, the command byte and four serial-number bytes.
Imports CommonRes
Imports M06HTTS
Imports M07HTMS
Imports M08HTTSLSN
Imports M11HODA

Imports Microsoft.Reporting.WinForms

Partial Public Class frmTMuS

    ''' <summary>
    ''' Supplies the localized string table through GetStrings; every maText index used below reads
    ''' from that table.
    ''' </summary>
    Dim mclsCR As New CommonRes.clsCommonRes
    Dim mclsPlt As New Plt.clsPlt
    ''' <summary>
    ''' Holds the decoded device state. The send routines read it and DataIn writes it, so both
    ''' directions share this one instance.
    ''' </summary>
    Dim gclsTMuSData As New clsTMuSData

    Dim mclsGraph01 As New clsGraph
    Dim mclsGraph02 As New clsGraph
    Dim mclsGauge01 As New clsGraph
    ''' <summary>
    ''' Set while the device settings page or the airflow settings page is in user mode;
    ''' CheckDialogSettingsOpen checks both flags.
    ''' </summary>
    Dim mbDeviceSettingsUserMode As Boolean = False
    Dim mbAirflowSettingsUserMode As Boolean = False
    ''' <summary>
    ''' Takes asParam(0) on every DataIn call, so it holds the most recent value, including an empty
    ''' one.
    ''' </summary>
    Dim msLoadedFileName As String = ""

    ''' <summary>
    ''' The German default is replaced in the constructor by the designer text of
    ''' lblSoftwareRelaisModuleLeg01.
    ''' </summary>
    Dim msRelayModuleText As String = "Relaismodul"

    ''' <summary>
    ''' While True, incoming frames go to frmDeviceSearch and the timer sends broadcasts instead of
    ''' polled commands.
    ''' </summary>
    Dim mbDeviceSearchIsActive As Boolean = False
    ''' <summary>
    ''' Becomes True once DataDecoder reports a new device. From then on, DataIn drops any frame
    ''' whose serial number differs from gclsTMuSData.SerialNumber.
    ''' </summary>
    Dim mbLockSerialNumber As Boolean = False

    Public Sub New()

        InitializeComponent()

        ' maText has to be loaded before any index below is read; the Load handler later reassigns
        ' several of the same captions.
        maText = mclsCR.GetStrings()

        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False

        ' These labels are taken from the designer text before Load overwrites them with
        ' maText(32) and maText(211).
        msDetectorModuleLabel = lblSoftwareDetectorLeg.Text
        msAirflowModuleLabel = lblSoftwareAirflowModuleLeg.Text
        msUnknownModuleLabel = maText(203)

        ' Menu texts
        MnuFileToolStripMenuItem.Text = maText(143)
        MnuLoadToolStripMenuItem.Text = maText(144)
        MnuSaveToolStripMenuItem.Text = maText(151)
        MnuCloseToolStripMenuItem.Text = maText(145)
        MnuReportToolStripMenuItem.Text = maText(152)
        MnuCreateToolStripMenuItem.Text = maText(153)
        MnuSettingsToolStripMenuItem.Text = maText(3)
        MnuCOMPortToolStripMenuItem.Text = maText(146)
        MnuLanguageToolStripMenuItem.Text = maText(147)
        MnuTemperatureToolStripMenuItem.Text = maText(14)
        MnuCelsiusToolStripMenuItem.Text = maText(156)
        MnuFahrenheitToolStripMenuItem.Text = maText(157)
        MnuUnitsToolStripMenuItem.Text = maText(197)
        MnuMetricToolStripMenuItem.Text = maText(198)
        MnuImperialToolStripMenuItem.Text = maText(199)
        MnuAssistantToolStripMenuItem.Text = maText(200)
        MnuCheckEN54ISO7240ToolStripMenuItem.Text = maText(201)
        MnuServiceToolStripMenuItem.Text = maText(90)
        MnuDeviceSearchToolStripMenuItem.Text = maText(91)
        MnuHelpToolStripMenuItem.Text = maText(148)
        MnuInfoToolStripMenuItem.Text = maText(149)
        MnuLoggerToolStripMenuItem.Text = maText(209)
        MnuShowLoggerToolStripMenuItem.Text = maText(169)
        MnuLoggerToolStripMenuItem.Visible = False
        MnuShowLoggerToolStripMenuItem.Visible = False
        MnuErrorsToolStripMenuItem.Text = maText(210)
        MnuErrorsDetectorModuleToolStripMenuItem.Text = maText(32)
        MnuErrorsAirflowModuleToolStripMenuItem.Text = maText(211)
        MnuErrorsMainboardToolStripMenuItem.Text = maText(57)
        MnuErrorsToolStripMenuItem.Visible = False
        MnuErrorsDetectorModuleToolStripMenuItem.Visible = False
        MnuErrorsAirflowModuleToolStripMenuItem.Visible = False
        MnuErrorsMainboardToolStripMenuItem.Visible = False

        btnExpand.Visible = False

        lblLED_RX1.Text = maText(21)

        ' Tab pages
        TabPage1.Text = maText(1)
        TabPage2.Text = maText(2)
        TabPage3.Text = maText(202)
        TabPage4.Text = maText(3)

        ' The base relay-module name comes from the designer label, and modules 2 to 4 add the
        ' suffixes " 2", " 3" and " 4" to both their labels and their tab pages.
        msRelayModuleText = lblSoftwareRelaisModuleLeg01.Text
        lblSoftwareRelaisModuleLeg02.Text = msRelayModuleText & " 2"
        lblSoftwareRelaisModuleLeg03.Text = msRelayModuleText & " 3"
        lblSoftwareRelaisModuleLeg04.Text = msRelayModuleText & " 4"

        TabPage5.Text = msRelayModuleText
        TabPage6.Text = msRelayModuleText & " 2"
        TabPage7.Text = msRelayModuleText & " 3"
        TabPage8.Text = msRelayModuleText & " 4"

        TabPage1.Tag = 1
        TabPage2.Tag = 1
        TabPage3.Tag = 1
        TabPage4.Tag = 1
        TabPage5.Tag = 1
        TabPage6.Tag = 1
        TabPage7.Tag = 1
        TabPage8.Tag = 1

        ' Temperature unit
        If frmMain.SettingTemperatureRead = 1 Then
            ' A SettingTemperatureRead value of 1 selects Fahrenheit; any other value falls back
            ' to Celsius.
            MnuCelsiusToolStripMenuItem.Checked = False
            MnuFahrenheitToolStripMenuItem.Checked = True
        Else
            MnuCelsiusToolStripMenuItem.Checked = True
            MnuFahrenheitToolStripMenuItem.Checked = False
        End If

        ' Units
        If frmMain.SettingUnitsRead = 2 Then
            ' A SettingUnitsRead value of 2 selects imperial units; any other value falls back to
            ' metric.
            MnuMetricToolStripMenuItem.Checked = False
            MnuImperialToolStripMenuItem.Checked = True
        Else
            MnuMetricToolStripMenuItem.Checked = True
            MnuImperialToolStripMenuItem.Checked = False
        End If

        ' Both bar graphs start from the value 0 on a 0 to 100 range, drawn in yellow on the left
        ' and gold on the right.
        SetGraph01_Scale_0_10()
        With mclsGraph01
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        SetGraph02_Scale_0_10()
        With mclsGraph02
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        With mclsGauge01
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With

        ' The disabled picture covers picGraph01 exactly, with the same location and size.
        picGraph01Disabled.Location = picGraph01.Location
        picGraph01Disabled.Size = picGraph01.Size
        picGraph01Disabled.BackColor = SystemColors.Control

        ' The title shows the local time of construction until DataIn replaces it with the device
        ' caption.
        Me.Text = "TITANUS MULTI·SENS  [" & Now.ToString & "]"

        ' The three alarm markers sit at 100, 66 and 33 on a 0 to 100 scale. Whenever
        ' SetAlarmLevelPosition returns False, the matching frame is hidden.
        If SetAlarmLevelPosition(fraAlarmLevel, 100, 0, 100) = False Then
            fraAlarmLevel.Visible = False
        Else
            fraAlarmLevel.Visible = True
        End If

        If SetAlarmLevelPosition(fraAlarmPreLevel, 66, 0, 100) = False Then
            fraAlarmPreLevel.Visible = False
        Else
            fraAlarmPreLevel.Visible = True
        End If

        If SetAlarmLevelPosition(fraAlarmInfoLevel, 33, 0, 100) = False Then
            fraAlarmInfoLevel.Visible = False
        Else
            fraAlarmInfoLevel.Visible = True
        End If

        ShowSettingsRelay(1, False)
        ShowSettingsDevice()
        ShowSettingsAirflowDevice()

        ' Progress bar for data collection
        With objProgressBarWait
            ' Centers the bar over fraCustomer and lifts it 40 pixels. For example, a frame at
            ' Left 10 with Width 400 and a bar of Width 200 gives Left 10 + 100 = 110.
            .Left = fraCustomer.Left + (fraCustomer.Width - .Width) / 2
            .Top = fraCustomer.Top - 40 + (fraCustomer.Height - .Height) / 2
        End With

        With lblProgressBarWait
            .Text = maText(204)
            .Left = fraCustomer.Left + (fraCustomer.Width - .Width) / 2
            ' The caption sits 20 pixels above the bar; its Left uses the label's own width, so
            ' the caption is centered as well.
            .Top = objProgressBarWait.Top - 20
        End With

        ' The form opens in the collecting state; DataIn only leaves it when the reply to command
        ' 8 arrives.
        ShowCollectingDeviceData(True)
        SetHelp(False)

        ' This step must follow InitializeComponent, because the grid layout reads the positions
        ' of the designer controls CheckBox1 to CheckBox3.
        InitRelayModules()

    End Sub

    ''' <summary>
    ''' Applies the remaining captions from maText. Any exception ends the assignments at that point
    ''' without a message.
    ''' </summary>
    Private Sub frmTMuS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            lblSerialDeviceD.Text = maText(23)
            lblLED_RX1.Text = maText(21)
            lblAlarmLevel.Text = maText(5)
            lblAlarmPreLevel.Text = maText(6)
            lblAlarmInfoLevel.Text = maText(7)

            fraStatus.Text = maText(8)
            lblLEDPower.Text = maText(9)
            lblLEDFault.Text = maText(10)

            fraRelays.Text = maText(11)
            lblRelayAlarmMain.Text = maText(5)
            lblRelayFault.Text = maText(10)

            fraAirFlow01.Text = maText(16)
            fraDetectorState01.Text = maText(62)
            fraAirFlow.Text = maText(16)

            fraResetAlarm.Text = maText(12)
            btnResetAlarm.Text = maText(13)

            fraMessagesMainboard.Text = maText(57)
            fraMessagesDetector.Text = maText(32)

            lblErrDetector01.Text = maText(48)


            fraMessagesAirflowModule.Text = maText(211)
            lblErrAirflow03.Text = maText(46)
            lblErrAirflow04.Text = maText(47)
            lblErrAirflow07.Text = maText(93)
            lblErrAirflow05.Text = maText(94)
            lblErrAirflow06.Text = maText(95)

            fraMessagesLegend.Text = maText(29)
            lblErrActLegend.Text = maText(30)
            lblErrSavLegend.Text = maText(31)

            fraMessagesReset.Text = maText(58)
            btnMessagesReset.Text = maText(13)

            lblSoftwareHead.Text = maText(24)
            lblSerialHead.Text = maText(23)

            lblSoftwareMainboardLeg.Text = maText(57)
            lblSoftwareDetectorLeg.Text = maText(32)
            lblSoftwareAirflowModuleLeg.Text = maText(211)

            lblParameterPatternHead.Text = maText(25)

            lblSensitivityD.Text = maText(33)
            lblAlarmDelayD.Text = maText(34)
            lblAirflowThresholdD.Text = maText(35)
            lblFaultDelayD.Text = maText(36)

            lblSensitivityU.Text = maText(186)
            lblAnalysisLevelU.Text = maText(173)
            lblAirflowThresholdU.Text = maText(173)

            lblFaultLatchD.Text = maText(37)
            lblLogicSensD.Text = maText(38)
            lblDynamicAirflowD.Text = maText(135)

            btnSettingsCancel.Text = maText(101)
            btnSettingsSave.Text = maText(104)
            btnSettingsStandard.Text = maText(103)
            btnSettingsUser.Text = maText(102)

            lblGeoHeightD.Text = maText(105)
            lblAirPressureD.Text = maText(106)
            lblGeoHeightU.Text = maText(87)
            lblAirPressureU.Text = maText(107)

            lblAirflowInitActive.Text = maText(109)

            btnSettingsAirflowCancel.Text = maText(101)
            btnSettingsAirflowSave.Text = maText(110)
            btnSettingsAirflowStandard.Text = maText(103)
            btnSettingsAirflowUser.Text = maText(102)

            btnSettingsRelays1Standard.Text = maText(103)
            btnSettingsRelays1Cancel.Text = maText(101)
            btnSettingsRelays1Save.Text = maText(104)
            btnSettingsRelays1User.Text = maText(102)

            msDetectorModuleLabel = maText(32)
            msAirflowModuleLabel = maText(211)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only a UI culture name containing "de-DE" (language 1) or "en-GB" (language 2) is accepted.
    ''' Any other culture, such as en-US, leaves giLanguageID unchanged, shows the information
    ''' message and then opens the language selection.
    ''' </summary>
    Private Sub frmTMuS_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Dim bSuccess As Boolean = False

        '** Check if current language environment of the operating  -
        '** system is supported by the HODA software              ****
        '************************************************************

        ' Check if current culture is supported by HODA software:
        If Globalization.CultureInfo.CurrentUICulture.Name.Contains("de-DE") = True Then ' German
            bSuccess = True
            giLanguageID = 1
        End If

        If Globalization.CultureInfo.CurrentUICulture.Name.Contains("en-GB") = True Then ' English
            bSuccess = True
            giLanguageID = 2
        End If

        ' Check for unsupported or unknown operating system language:
        If bSuccess = False Then
            If MessageBox.Show(maText(215), maText(149), MessageBoxButtons.OK, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.OK Then
                ' Show language dialog:
                SelectLanguage()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a 4 by 4 checkbox grid for each of the two relay modules, then aligns the event
    ''' labels of both relay tabs. The labels take their row tops from maRM1_EventsRelay1, so that
    ''' array must be built first.
    ''' </summary>
    Private Sub InitRelayModules()

        InitRelayModuleCheckboxArrays(maRM1_EventsRelay1, 1, 1)
        InitRelayModuleCheckboxArrays(maRM1_EventsRelay2, 1, 2)
        InitRelayModuleCheckboxArrays(maRM1_EventsRelay3, 1, 3)
        InitRelayModuleCheckboxArrays(maRM1_EventsRelay4, 1, 4)

        InitRelayModuleCheckboxArrays(maRM2_EventsRelay1, 2, 1)
        InitRelayModuleCheckboxArrays(maRM2_EventsRelay2, 2, 2)
        InitRelayModuleCheckboxArrays(maRM2_EventsRelay3, 2, 3)
        InitRelayModuleCheckboxArrays(maRM2_EventsRelay4, 2, 4)

        InitRelayModuleEventLabels(lblRelay1_Event01, 1)
        InitRelayModuleEventLabels(lblRelay1_Event02, 2)
        InitRelayModuleEventLabels(lblRelay1_Event03, 3)
        InitRelayModuleEventLabels(lblRelay1_Event04, 4)

        InitRelayModuleEventLabels(lblRelay2_Event01, 1)
        InitRelayModuleEventLabels(lblRelay2_Event02, 2)
        InitRelayModuleEventLabels(lblRelay2_Event03, 3)
        InitRelayModuleEventLabels(lblRelay2_Event04, 4)

    End Sub

    ''' <summary>
    ''' The array is passed ByRef, so the ReDim below replaces the caller's field with the new
    ''' four-element array. Columns follow the relay number and rows follow the event index.
    ''' </summary>
    Private Sub InitRelayModuleCheckboxArrays(ByRef achkRM_EventsRelay As CheckBox(), _
                                              ByVal iRelayModuleNumber As Integer, _
                                              ByVal iRelayNumber As Integer)


        Dim i As Integer
        ' Spacing comes from the designer placeholders. With CheckBox1 at (20, 30), CheckBox3.Left
        ' at 60 and CheckBox2.Top at 50, relay 3 row 2 lands at Left 20 + 2 × 40 = 100 and Top 30
        ' + 2 × 20 = 70.
        Dim iStartX As Integer = CheckBox1.Left
        Dim iStartY As Integer = CheckBox1.Top
        Dim iHorzSpacing As Integer = CheckBox3.Left - CheckBox1.Left ' relay2 - relay1
        Dim iVertSpacing As Integer = CheckBox2.Top - CheckBox1.Top ' event2 - event1

        Try
            ' Upper bound 3 gives four checkboxes, indexes 0 to 3, one per event row.
            ReDim achkRM_EventsRelay(3)
            For i = 0 To 3

                achkRM_EventsRelay(i) = New CheckBox

                ' arrange checkbox within groupbox of related relay module
                Select Case iRelayModuleNumber
                    Case 1 : fraRelaysModule1.Controls.Add(achkRM_EventsRelay(i))
                    Case 2 : fraRelaysModule2.Controls.Add(achkRM_EventsRelay(i))
                    Case Else : Exit Sub
                End Select

                ' set properties of checkbox
                achkRM_EventsRelay(i).Text = ""
                achkRM_EventsRelay(i).AutoSize = True
                achkRM_EventsRelay(i).Left = iStartX + (iRelayNumber - 1) * iHorzSpacing
                achkRM_EventsRelay(i).Top = iStartY + i * iVertSpacing
                achkRM_EventsRelay(i).Checked = False

                '$disabled until relay settings are fully impelemted and tested 
                achkRM_EventsRelay(i).Enabled = False

                ' Packs the module, relay and row into one number. Module 2, relay 3, row 1 gives
                ' 2000 + 300 + 1 = 2301. machkRM_EventsRelay_Clicked splits it apart again.
                achkRM_EventsRelay(i).Tag = iRelayModuleNumber * 1000 + iRelayNumber * 100 + i
                AddHandler achkRM_EventsRelay(i).Click, AddressOf machkRM_EventsRelay_Clicked

            Next i

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Label numbers 1 to 4 map to rows 0 to 3 of module 1, relay 1. Any other number raises an
    ''' index error inside the Try, and the label is left where it was.
    ''' </summary>
    Private Sub InitRelayModuleEventLabels(ByRef lblRelayEvent As Label, _
                                           ByVal iLabelNumber As Integer)

        Try

            lblRelayEvent.Width = lblRelay1_Legend.Width ' copy width from relay legend label
            lblRelayEvent.Left = lblRelay1_Legend.Left
            lblRelayEvent.Top = maRM1_EventsRelay1(iLabelNumber - 1).Top

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared Click handler for every generated checkbox; it finds its place in the grid only from
    ''' the Tag.
    ''' </summary>
    Private Sub machkRM_EventsRelay_Clicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iLine As Integer
        Dim iColumn As Integer
        Dim iModule As Integer

        Dim chkSender As CheckBox

        Try
            chkSender = sender

            iModule = chkSender.Tag \ 1000
            iColumn = (chkSender.Tag Mod 1000) \ 100
            iLine = chkSender.Tag Mod 100

            Select Case True
                Case chkSender.Checked
                Case Else
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True while either settings page is in user mode. It then also shows message 212 with
    ''' the device name as title and switches to tab index 3. A True result lets a caller hold back
    ''' an action.
    ''' </summary>
    Private Function CheckDialogSettingsOpen() As Boolean
        Dim bRtn As Boolean = False

        Dim sMessage As String = maText(212)

        If mbDeviceSettingsUserMode = True Or _
           mbAirflowSettingsUserMode = True Then
            MsgBox(sMessage, MsgBoxStyle.Information, gclsTMuSData.DeviceName)

            Try
                TabControl1.SelectedIndex = 3
            Catch ex As Exception

            End Try

            bRtn = True
        End If

        Return bRtn

    End Function

    ''' <summary>
    ''' A Tag of 0 lets this tick send. DataIn sets the Tag to 1 after sending a frame itself, so
    ''' the following tick skips its send and resets the Tag to 0. That way only one frame goes out
    ''' per reply cycle.
    ''' </summary>
    Private Sub tmrAutoSend_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAutoSend.Tick

        'Radio ist nicht aktiv, Daten dürfen automatisch gesendet werden
        If tmrAutoSend.Tag = 0 Then
            If mbDeviceSearchIsActive = True Then
                SendBroadcast()
            Else
                SendNextCommand()
            End If
        End If

        'Radio darf wieder automatisch senden
        tmrAutoSend.Tag = 0

    End Sub
    ''' <summary>
    ''' The broadcast frame carries command 1 and a zero serial number, so it names no single
    ''' device.
    ''' </summary>
    Private Sub SendBroadcast()
        Dim abytDataTX(5) As Byte

        abytDataTX(0) = gclsTMuSData.DeviceNumber
        abytDataTX(1) = 1
        abytDataTX(2) = 0
        abytDataTX(3) = 0
        abytDataTX(4) = 0
        abytDataTX(5) = 0

        'Befehl an alle Melder senden
        frmMain.MakeDataTX(abytDataTX, True)

    End Sub

    ''' <summary>
    ''' A pending user command takes the place of the polled one. Commands 1 and 2 address
    ''' SerialNumberChoosen; later commands use the serial number decoded from the device.
    ''' </summary>
    Private Sub SendNextCommand()
        Dim abytDataTX(5) As Byte
        Dim abytSerial(3) As Byte

        If mbytCmdUser > 0 Then
            SendUserCommand(mbytCmdUser)

        Else
            abytDataTX(0) = gclsTMuSData.DeviceNumber
            abytDataTX(1) = mbytCmdNext

            If mbytCmdNext <= 2 Then
                abytSerial = BitConverter.GetBytes(SerialNumberChoosen)
            Else
                abytSerial = BitConverter.GetBytes(gclsTMuSData.SerialNumber)
            End If

            ' Bytes 2 to 5 are the first four bytes from BitConverter.GetBytes, in host byte
            ' order.
            abytDataTX(2) = abytSerial(0)
            abytDataTX(3) = abytSerial(1)
            abytDataTX(4) = abytSerial(2)
            abytDataTX(5) = abytSerial(3)

            frmMain.MakeDataTX(abytDataTX, True)
        End If

    End Sub
    ''' <summary>
    ''' Commands &amp;H81 and &amp;H82 go out as the plain six-byte frame. &amp;H83 and &amp;H84
    ''' build their own longer frames, so the frame built here is not used for them. Any other value
    ''' sends nothing.
    ''' </summary>
    Private Sub SendUserCommand(ByVal bytCmd As Byte)
        Dim abytDataTX(5) As Byte
        Dim abytSerial(3) As Byte

        abytDataTX(0) = gclsTMuSData.DeviceNumber
        abytDataTX(1) = bytCmd

        abytSerial = BitConverter.GetBytes(gclsTMuSData.SerialNumber)
        abytDataTX(2) = abytSerial(0)
        abytDataTX(3) = abytSerial(1)
        abytDataTX(4) = abytSerial(2)
        abytDataTX(5) = abytSerial(3)

        Select Case bytCmd

            Case &H81 'Status, LED's, Meldetabelle  Hexcode: &H81, keine Antwort auf Broadcast-Befehl
                frmMain.MakeDataTX(abytDataTX, True)

            Case &H82  '1.4.2 Status, LED's, Meldetabelle  Hexcode: &H82, keine Antwort auf Broadcast-Befehl
                frmMain.MakeDataTX(abytDataTX, True)

            Case &H83  'Settings  Hexcode: &H83
                SendDeviceSettings(bytCmd)

            Case &H84 'Analyze air flow initialisation Hexcode: &H84
                SendAirflowSettings(bytCmd)


        End Select
        ' Clearing mbytCmdUser here means each user command is sent only once, whether or not
        ' anything was transmitted.
        mbytCmdUser = 0
    End Sub

    ''' <summary>
    ''' Builds a 15-byte settings frame. Bytes 6 to 7 hold sensitivity, bytes 8 to 10 hold the alarm
    ''' delay, analysis level and airflow threshold, bytes 11 to 12 hold the fault delay in seconds,
    ''' byte 13 holds the relay-module count, and byte 14 holds the option bits. A visible control
    ''' supplies the user-mode value; a hidden one falls back to the value last read from the
    ''' device.
    ''' </summary>
    Private Sub SendDeviceSettings(ByVal bytCmd As Byte)
        Dim abytDataTX(14) As Byte
        Dim abytSerial(3) As Byte


        Dim abytTemp(1) As Byte
        Dim ushortTemp As UInt16

        abytDataTX(0) = gclsTMuSData.DeviceNumber
        abytDataTX(1) = bytCmd

        abytSerial = BitConverter.GetBytes(gclsTMuSData.SerialNumber)
        abytDataTX(2) = abytSerial(0)
        abytDataTX(3) = abytSerial(1)
        abytDataTX(4) = abytSerial(2)
        abytDataTX(5) = abytSerial(3)


        Try

            Dim ui16TempSensitivity As UInt16
            If MnuImperialToolStripMenuItem.Checked = True Then
                ' Sensitivity is sent in thousandths as a UInt16. For example, 0.125 becomes 125.
                ' An imperial value is first converted by ObsConverter. A value too large for
                ' UInt16 throws inside the Try, and then nothing is sent.
                ui16TempSensitivity = 1000.0! * CSng(ObsConverter(CSng(cboSensitivityUser.SelectedItem), True))
            Else
                ui16TempSensitivity = 1000.0! * CSng(cboSensitivityUser.SelectedItem)
            End If
            abytTemp = BitConverter.GetBytes(ui16TempSensitivity)
            abytDataTX(6) = abytTemp(0)
            abytDataTX(7) = abytTemp(1)

            If numAlarmDelayUser.Visible = True Then
                abytDataTX(8) = Convert.ToByte(numAlarmDelayUser.Value)
            Else
                abytDataTX(8) = gclsTMuSData.AdjAlarmDelay
            End If

            If numAnalysisLevelUser.Visible = True Then
                abytDataTX(9) = Convert.ToByte(numAnalysisLevelUser.Value)
            Else
                abytDataTX(9) = gclsTMuSData.AdjAnalysisLimit
            End If

            If numAirflowThresholdUser.Visible = True Then
                abytDataTX(10) = Convert.ToByte(numAirflowThresholdUser.Value)
            Else
                abytDataTX(10) = gclsTMuSData.AdjAirflowLimit
            End If


            If numFaultDelayMinutesUser.Visible = True And numFaultDelaySecondsUser.Visible = True Then
                ' Minutes and seconds combine into total seconds; 2 minutes and 30 seconds gives
                ' 150.
                ushortTemp = Convert.ToUInt16((numFaultDelayMinutesUser.Value * 60) + _
                                              (numFaultDelaySecondsUser.Value))
            Else
                ushortTemp = gclsTMuSData.AdjFaultDelay
            End If

            abytTemp = BitConverter.GetBytes(ushortTemp)
            abytDataTX(11) = abytTemp(0)
            abytDataTX(12) = abytTemp(1)
            If chkPatternRelayModulUser.Checked = False Then
                abytDataTX(13) = gclsTMuSData.RelayModuleCountMin
            Else
                abytDataTX(13) = gclsTMuSData.RelayModuleCountMax
            End If
            ' Each checkbox sets one bit: fault latch 1, logic sensitivity 2, dynamic airflow 4,
            ' pattern detection 8 and permanent pattern detection 16. Fault latch plus dynamic
            ' airflow gives 5.
            Dim bytLogic As Byte = 0

            If chkFaultLatchUser.Checked = True Then
                bytLogic = bytLogic Or 1
            End If

            If chkLogicSensUser.Checked = True Then
                bytLogic = bytLogic Or 2
            End If

            If chkDynamicAirflowUser.Checked = True Then
                bytLogic = bytLogic Or 4
            End If

            If chkPatternDetectionUser.Checked = True Then
                bytLogic = bytLogic Or 8
            End If

            If chkPatternDetectionPermUser.Checked = True Then
                bytLogic = bytLogic Or 16  ' Bit 4
            End If

            abytDataTX(14) = bytLogic

            frmMain.MakeDataTX(abytDataTX, True)

            ' Starts the timer that validates the settings once the frame has been handed to
            ' frmMain.
            tmrValidateDeviceSettings.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a 13-byte airflow frame. Bytes 6 to 7 hold the altitude as Int16, bytes 8 to 11 hold
    ''' the air pressure as a Single, and byte 12 holds the fan level. All are in host byte order.
    ''' </summary>
    Private Sub SendAirflowSettings(ByVal bytCmd As Byte)
        Dim abytDataTX(12) As Byte
        Dim abytSerial(3) As Byte


        Dim abytTemp(1) As Byte
        Dim ushortTemp As UInt16

        abytDataTX(0) = gclsTMuSData.DeviceNumber
        abytDataTX(1) = bytCmd

        abytSerial = BitConverter.GetBytes(gclsTMuSData.SerialNumber)
        abytDataTX(2) = abytSerial(0)
        abytDataTX(3) = abytSerial(1)
        abytDataTX(4) = abytSerial(2)
        abytDataTX(5) = abytSerial(3)

        Try

            Dim shortTemp As Short

            If numGeoHeightUser.Visible = True Then
                shortTemp = Convert.ToInt16(numGeoHeightUser.Value)
            Else
                shortTemp = gclsTMuSData.AdjAltitude
            End If

            abytTemp = BitConverter.GetBytes(shortTemp)
            abytDataTX(6) = abytTemp(0)
            abytDataTX(7) = abytTemp(1)


            Dim sngTemp As Single

            If numAirPressureUser.Visible = True Then
                sngTemp = Convert.ToSingle(numAirPressureUser.Value)
            Else
                ' A stored pressure that is NaN or infinite is replaced by STD_AIR_PRESSURE, so
                ' the frame always carries a finite number.
                If Single.IsNaN(gclsTMuSData.AdjAirPressure) Or _
                   Single.IsInfinity(gclsTMuSData.AdjAirPressure) Then

                    sngTemp = STD_AIR_PRESSURE
                Else
                    sngTemp = gclsTMuSData.AdjAirPressure
                End If
            End If

            abytTemp = BitConverter.GetBytes(sngTemp)
            abytDataTX(8) = abytTemp(0)
            abytDataTX(9) = abytTemp(1)
            abytDataTX(10) = abytTemp(2)
            abytDataTX(11) = abytTemp(3)

            If cboFanLevelUser.Visible = True Then
                ' When the fan-level box is visible but nothing is selected, the routine returns
                ' before anything is sent and before the validation timer starts.
                If cboFanLevelUser.SelectedItem = Nothing Then Exit Sub
                abytDataTX(12) = cboFanLevelUser.SelectedItem
            Else
                abytDataTX(12) = gclsTMuSData.AdjFanLevel
            End If

            frmMain.MakeDataTX(abytDataTX, True)

            tmrValidateAirflowSettings.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Receives one frame. The command byte sits at index 3, or at index 5 when aData(1) is 255,
    ''' and the UInt32 serial number follows it. With aData(1) = 255, the command is read at index 5
    ''' and the serial at indexes 6 to 9.
    ''' </summary>
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String)
        Dim dteTimeStamp As Date
        Dim sCaption As String
        Dim iCmdReceivedPosition As Integer

        If mbDeviceSearchIsActive = True Then
            frmDeviceSearch.DataIn(aData)
        Else
            If mbLockSerialNumber = True Then
                If aData(1) = 255 Then
                    iCmdReceivedPosition = 4
                Else
                    iCmdReceivedPosition = 2
                End If

                If BitConverter.ToUInt32(aData, iCmdReceivedPosition + 2) <> gclsTMuSData.SerialNumber Then Exit Sub
            End If

            ' Name, type and save name are reset before each decode, so the captions built below
            ' start from these defaults.
            gclsTMuSData.DeviceName = "TITANUS MULTI·SENS"
            gclsTMuSData.DeviceType = String.Empty
            gclsTMuSData.DeviceSaveName = DEFAULTFILENAME

            ' A negative decoder result stops the frame after the title is reset. A result of 1
            ' marks a new device: its serial number is locked, the collecting state returns and
            ' the autosave counter restarts.
            Select Case gclsTMuSData.DataDecoder(aData)

                Case Is < 0 'Error
                    Text = gclsTMuSData.DeviceName
                    Exit Sub

                Case 1 'new Device
                    mbLockSerialNumber = True
                    SerialNumberChoosen = gclsTMuSData.SerialNumber
                    ShowCollectingDeviceData(True)
                    miAutosaveCounter = 0   'Autoensave start counter

            End Select

            lblSerialDevice.Text = gclsTMuSData.SerialNumber

            dteTimeStamp = GetArrayTimeStamp(aData)
            gclsTMuSData.DeviceTimeStamp = dteTimeStamp

            sCaption = gclsTMuSData.DeviceName & gclsTMuSData.DeviceType & "   [" & dteTimeStamp.ToString & "]   " & gclsTMuSData.SerialNumber

            Try
                ' The catch covers an asParam without an element 0. A non-empty name is added to
                ' the title.
                msLoadedFileName = asParam(0)
                If asParam(0) <> "" Then
                    sCaption &= "   [" & asParam(0) & "]"
                End If
            Catch ex As Exception

            End Try


            Text = sCaption

            If aData(1) = 255 Then
                iCmdReceivedPosition = 4
            Else
                iCmdReceivedPosition = 2
            End If

            ' Each handled reply sends the next frame at once and sets the timer Tag to 1 to hold
            ' off the automatic send. A ShowCommand result other than gERR_NO stops the sequence
            ' at that step, and the timer goes on polling the unchanged mbytCmdNext.
            mbytCmdReceived = aData(iCmdReceivedPosition + 1)
            Select Case mbytCmdReceived
                Case 1   'Power up
                    If ShowCommand01() <> gERR_NO Then Exit Sub
                    Led_RX_On()

                    mbytCmdNext = 2
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case 2 'Power up
                    If ShowCommand02() <> gERR_NO Then Exit Sub
                    Led_RX_On()

                    mbytCmdNext = 4
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case 4  'initial short answer   Hexcode: &H04
                    If ShowCommand04() <> gERR_NO Then Exit Sub
                    Led_RX_On()

                    mbytCmdNext = 5
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case 5    'initial short answer   Hexcode: &H05
                    If ShowCommand05() <> gERR_NO Then Exit Sub
                    Led_RX_On()

                    mbytCmdNext = 7
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case 7   'initial short answer   Hexcode: &H07
                    If ShowCommand07() <> gERR_NO Then Exit Sub
                    Led_RX_On()

                    mbytCmdNext = 8
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                ' The reply to command 8 completes one full pass. It ends the collecting state,
                ' returns polling to command 2 and autosaves only when asParam(0) is empty.
                Case 8
                    Led_RX_On()

                    mbytCmdNext = 2
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden

                    ShowCollectingDeviceData(False)

                    '$Automatic save for settings on simulation demand only
                    If asParam(0) = "" Then
                        AutoSaveXML()
                    End If

                    Exit Sub


                ' Replies to the user commands &H81 to &H84 are not passed to a ShowCommand
                ' routine; each one sends the next frame with command 4.
                Case &H81   'initial short answer Hexcode: 129, &H81

                    Led_RX_On()

                    mbytCmdNext = 4
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case &H82    'initial short answer Hexcode: 130, &H82

                    Led_RX_On()

                    mbytCmdNext = 4
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case &H83    ' Senden der neuen Gerätedaten quittiert
                    Led_RX_On()

                    mbytCmdNext = 4
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub

                Case &H84
                    Led_RX_On()

                    mbytCmdNext = 4
                    SendNextCommand()

                    tmrAutoSend.Tag = 1 'Radio darf nicht automatisch senden
                    Exit Sub


            End Select

        End If


    End Sub

    ''' <summary>
    ''' Lights the RX LED; tmrLED_RX turns it off again.
    ''' </summary>
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub


End Class
