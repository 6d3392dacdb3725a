' Drives a device display form: it localizes menus and labels, sends menu commands to frmMain
' (close, load, save, interface, language, info), builds a printable report, and draws a vertical
' bargraph with a tick scale. gclsGsOsaData holds the device values that the report, the
' temperature items and both save paths read. mclsGraph01 holds the bar value that
' picGraph01_Paint draws, while fraGraph01_Paint places the scale ticks and labels beside it. The
' constructor takes menu text from frmMainText, then Load overwrites many captions with strings
' from frmMain.gclsCR, so the Load texts win whenever Load gets that far.
Option Explicit On
Option Strict On
Imports System.Math
Imports DIAG4.ClsControlsRes
Imports DIAG4.ClsDataConversion
Imports DIAG4.ClsDevice

Partial Public Class frmGsOsa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Device values shared by the report builder, the temperature menu handlers, the reset command
    ''' and both save routines; Friend so other code in the assembly can fill it.
    ''' </summary>
    Friend gclsGsOsaData As New clsGsOsaData

    ''' <summary>
    ''' Holds the bargraph state: the constructor sets its percent value and colours, and
    ''' picGraph01_Paint draws from it.
    ''' </summary>
    Private mclsGraph01 As New clsGraph

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Textübergabe an die Menüs

        MnuFileToolStripMenuItem.Text = frmMainText.Label2.Text
        MnuLoadToolStripMenuItem.Text = frmMainText.Label3.Text
        MnuCloseToolStripMenuItem.Text = frmMainText.Label4.Text
        MnuSettingsToolStripMenuItem.Text = frmMainText.Label5.Text
        MnuCOMPortToolStripMenuItem.Text = frmMainText.Label6.Text
        MnuLanguageToolStripMenuItem.Text = frmMainText.Label7.Text
        MnuHelpToolStripMenuItem.Text = frmMainText.Label8.Text
        MnuInfoToolStripMenuItem.Text = frmMainText.Label9.Text

        MnuSaveToolStripMenuItem.Text = frmMainText.Label11.Text
        MnuReportToolStripMenuItem.Text = frmMainText.Label12.Text
        MnuCreateToolStripMenuItem.Text = frmMainText.Label13.Text

        MnuTemperatureToolStripMenuItem.Text = frmMainText.Label16.Text
        MnuCelsiusToolStripMenuItem.Text = frmMainText.Label17.Text
        MnuFahrenheitToolStripMenuItem.Text = frmMainText.Label18.Text

        MnuServiceToolStripMenuItem.Text = frmMainText.Label33.Text
        MnuProoftestToolStripMenuItem.Text = frmMainText.Label34.Text

        MnuLoggerToolStripMenuItem.Text = "Logger"
        MnuShowLoggerToolStripMenuItem.Text = frmMainText.Label32.Text

        ' Logger access permanently disable
        MnuLoggerToolStripMenuItem.Visible = False
        MnuShowLoggerToolStripMenuItem.Visible = False

        ' The captions set here for the RX label, messages frame and tab pages are replaced again
        ' in frmGsOsa_Load when its string table has those entries.
        lblLED_RX1.Text = frmMainText.Label28.Text

        fraMessages.Text = frmMainText.Label25.Text

        TabPage1.Text = frmMainText.Label24.Text
        TabPage2.Text = frmMainText.Label25.Text

        ' Menu settings temptature

        If My.Settings.Temperature = 1 Then
            MnuCelsiusToolStripMenuItem.Checked = False
            MnuFahrenheitToolStripMenuItem.Checked = True
        Else
            MnuCelsiusToolStripMenuItem.Checked = True
            MnuFahrenheitToolStripMenuItem.Checked = False
        End If

        ' Scale labels are filled before the bargraph is set up; fraGraph01_Paint later only moves
        ' them and never changes their text.
        SetGraph01_Scale_10_22()

        With mclsGraph01
            ' The starting bar level comes from the graph class's own percent conversion before
            ' any device data arrives; picGraph01_Paint draws whatever BargraphPercentValue holds
            ' at that time.
            .BargraphPercentValue = .BargraphConvertToPercent(0, 8, 22)
            .BargraphForecolorLeft = Color.Cyan
            .BargraphForecolorRight = Color.DodgerBlue
        End With

        ' Hide pictureCalibrationLED

        picLEDCalibration.Visible = False
        lblLEDCalibration.Visible = False

        SetHelp(False)

    End Sub

    ''' <summary>
    ''' Captions come from fixed positions in the frmMain.gclsCR string array, up to index 223. If
    ''' the array is shorter, the first out-of-range index throws, the rest of the assignments are
    ''' skipped and the catch swallows it, so earlier labels keep the new text and later ones keep
    ''' their old text.
    ''' </summary>
    Private Sub frmGsOsa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sCRdata() As String = frmMain.gclsCR.GetStrings

        Try

            MnuHelpToolStripMenuItem1.Text = sCRdata(223)

            lblSerialNumberLeg.Text = sCRdata(23)

            lblLED_RX1.Text = sCRdata(21)

            TabPage1.Text = sCRdata(1)
            TabPage2.Text = sCRdata(2)

            ' Status
            fraO2Level.Text = sCRdata(63)
            lblAlarmLevel.Text = sCRdata(73)

            fraStatus.Text = sCRdata(8)

            lblLEDPower.Text = sCRdata(9)
            lblLEDFault.Text = sCRdata(10)
            lblLEDAlarm.Text = sCRdata(73)       ' TXTlimit_value_exceeded
            fraRelays.Text = sCRdata(11)

            lblRelayAlarm1.Text = sCRdata(73) & " 1"    'TXTlimit_value_exceeded & " 1"
            lblRelayAlarm2.Text = sCRdata(73) & " 2"    'TXTlimit_value_exceeded & " 2"
            lblRelaySignal.Text = sCRdata(74)       ' TXTsignal
            lblRelayFault.Text = sCRdata(10)        ' TXTdevice_fault

            fraSensor.Text = sCRdata(66)
            lblLEDNormalOperation.Text = sCRdata(64)
            lblO2RangeD.Text = sCRdata(72)  ' TXTout_of_range
            lblLEDInitialization.Text = sCRdata(75)

            fraTemperature.Text = sCRdata(14)

            GroupBox1.Text = sCRdata(76)        ' TXTManufacturing

            ' Messages
            fraMessagesReset.Text = sCRdata(58)
            btnMessagesReset.Text = sCRdata(13)     ' TXTreset_memory

            fraMessagesLegend.Text = sCRdata(29)
            lblErrActLegend.Text = sCRdata(30)
            lblErrSavLegend.Text = sCRdata(31)

            lblSoftwareNumberLeg.Text = sCRdata(24)

            ' Errors

            lblErrComActProgramFault.Text = sCRdata(49)
            lblErrComActO2ValueOutOfRange.Text = sCRdata(67)
            lblErrComActO2MeasurementDefect.Text = sCRdata(77)
            lblErrComActWrongSwitchBorder.Text = sCRdata(78)
            lblErrComActVoltageOutOfRange.Text = sCRdata(79)
            lblErrComActTemperatureOutOfRange.Text = sCRdata(80)

            lblSerialNumberSensorLeg.Text = sCRdata(81)

            ' Clean up
            fraMessages.Text = ""
            fraSerialNumbers.Text = ""

        Catch ex As Exception
            ' Do NOT display any iExceptions, because when the dev. is connected
            ' and the language was changed, an iException shows because we not get
            ' spezial strings process the device data anymore.
        End Try

    End Sub

    ''' <summary>
    ''' Same shutdown path as closing the window, see frmGsOsa_FormClosed.
    ''' </summary>
    Private Sub MnuCloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click
        frmMain.CloseProgram()
    End Sub

    ''' <summary>
    ''' Saves under the plain DeviceSaveName with the flag True; AutoSave calls the same routine
    ''' with a dated name and False.
    ''' </summary>
    Private Sub MnuSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSaveToolStripMenuItem.Click

        ' data string to call frmMain to save string
        frmMain.MakeSaveString(gclsGsOsaData.DeviceData, gclsGsOsaData.DeviceSaveName, True)
    End Sub

    ''' <summary>
    ''' An empty path is passed, so frmMain.LoadDeviceDataFile decides where the file comes from.
    ''' </summary>
    Private Sub MnuLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click

        frmMain.LoadDeviceDataFile("")

    End Sub

    ''' <summary>
    ''' Builds the report as up to 151 text lines in sRepor (indices 0 to 150). i always points at
    ''' the last filled line, so it starts at -1 and each "i = i + 1" writes the next slot. Unused
    ''' slots stay Nothing and are passed on too. Columns are split by vbTab so they line up with
    ''' the tab stops in myHorTAB.
    ''' </summary>
    Private Sub MnuCreateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCreateToolStripMenuItem.Click

        Dim sRepor(150) As String
        Dim i As Integer
        Dim sx As String
        Dim sLine As String

        ' get the comments
        Dim frmComment As New frmReportComment
        ' The report is built only when the comment dialog returns OK; Cancel skips straight to
        ' disposing the dialog.
        If frmComment.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try
                With gclsGsOsaData

                    ' string aufsetzen
                    i = -1

                    ' Comment
                    If frmComment.txtComment1.Text <> "" Then
                        i = i + 1 : sRepor(i) = frmComment.txtComment1.Text
                    End If

                    If frmComment.txtComment2.Text <> "" Then
                        i = i + 1 : sRepor(i) = frmComment.txtComment2.Text
                    End If

                    ' line
                    i = i + 1 : sRepor(i) = LIN

                    i = i + 1 : sRepor(i) = .DeviceName & " " & .DeviceType & F_BOLD
                    i = i + 1 : sRepor(i) = ""

                    i = i + 1 : sRepor(i) = frmMainText.Label31.Text & vbTab & CStr(Now)

                    ' Status
                    i = i + 1 : sRepor(i) = fraStatus.Text & vbTab & .DeviceTimeStamp.ToString

                    i = i + 1 : sRepor(i) = ""

                    i = i + 1 : sRepor(i) = lblSerialNumberLeg.Text & vbTab & lblSerialNumber.Text

                    i = i + 1 : sRepor(i) = lblSerialNumberSensorLeg.Text & vbTab & lblSerialNumberSensor.Text

                    i = i + 1 : sRepor(i) = lblSoftwareNumberLeg.Text & vbTab & lblSoftwareNumber.Text

                    i = i + 1 : sRepor(i) = ""

                    i = i + 1 : sRepor(i) = GroupBox1.Text & vbTab & lblManufacturing.Text

                    i = i + 1 : sRepor(i) = ""

                    ' Einstellungsdaten
                    i = i + 1 : sRepor(i) = fraO2Level.Text & vbTab & lblO2Level.Text

                    ' Schaltschwelle 
                    i = i + 1 : sRepor(i) = frmGsOsaText.Label1.Text & vbTab & Format(.SwitchingThreshold / 10, "#0.0") & " " & frmMainText.Label36.Text

                    i = i + 1 : sRepor(i) = fraTemperature.Text & vbTab & lblTemperature.Text

                    ' Leer
                    ' Display
                    i = i + 1 : sRepor(i) = ""

                    ' For the front LEDs a state of 0 prints "-" and any other value prints "X".
                    If .StateLedFault = 0 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If
                    ' Labels of five characters or fewer get an extra tab so their mark lands in
                    ' the same column as longer labels. For example, a 5-letter label yields
                    ' label, tab, tab, mark.
                    If lblLEDFault.Text.Length <= 5 Then
                        sLine = vbTab
                    Else
                        sLine = ""
                    End If
                    i = i + 1 : sRepor(i) = lblLEDFault.Text & vbTab & sLine & sx

                    If .StateLedAlarm = 0 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If
                    If lblLEDAlarm.Text.Length <= 5 Then
                        sLine = vbTab
                    Else
                        sLine = ""
                    End If
                    i = i + 1 : sRepor(i) = lblLEDAlarm.Text & vbTab & sLine & sx

                    ' Leer
                    i = i + 1 : sRepor(i) = ""

                    ' Relay
                    i = i + 1 : sRepor(i) = fraRelays.Text & F_BOLD

                    i = i + 1 : sRepor(i) = ""

                    ' The relay rows use the opposite test to the LED rows: only a state of 1
                    ' prints "-", and every other value, including 0, prints "X".
                    If .StateRelayFault = 1 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If

                    If lblRelayFault.Text.Length <= 5 Then
                        sLine = vbTab
                    Else
                        sLine = ""
                    End If
                    i = i + 1 : sRepor(i) = lblRelayFault.Text & vbTab & sLine & sx

                    ' Only the fault relay row gets the short-label padding; the two alarm rows
                    ' and the signal row use a single tab.
                    If .StateRelayAlarm1 = 1 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If
                    i = i + 1 : sRepor(i) = lblRelayAlarm1.Text & vbTab & sx

                    If .StateRelayAlarm2 = 1 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If
                    i = i + 1 : sRepor(i) = lblRelayAlarm2.Text & vbTab & sx

                    If .StateRelaySignal = 1 Then
                        sx = "-"
                    Else
                        sx = "X"
                    End If
                    i = i + 1 : sRepor(i) = lblRelaySignal.Text & vbTab & sx

                    ' Leer
                    i = i + 1 : sRepor(i) = ""

                    i = i + 1 : sRepor(i) = TabPage2.Text & F_BOLD
                    i = i + 1 : sRepor(i) = ""

                    ' Errors
                    i = i + 1 : sRepor(i) = lblErrActLegend.Text
                    i = i + 1 : sRepor(i) = "|" & vbTab & lblErrSavLegend.Text
                    i = i + 1 : sRepor(i) = "|" & vbTab & "|"

                    ' Errors
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActO2ValueOutOfRange, .ErrComSavO2ValueOutOfRange, lblErrComActO2ValueOutOfRange.Text)
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActO2MeasurementDefect, .ErrComSavO2MeasurementDefect, lblErrComActO2MeasurementDefect.Text)
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActProgramFault, .ErrComSavProgramFault, lblErrComActProgramFault.Text)
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActWrongSwitchBorder, .ErrComSavWrongSwitchBorder, lblErrComActWrongSwitchBorder.Text)
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActVoltageOutOfRange, .ErrComSavVoltageOutOfRange, lblErrComActVoltageOutOfRange.Text)
                    i = i + 1 : sRepor(i) = GetErrorMessage4Report(.ErrComActTemperatureOutOfRange, .ErrComSavTemperatureOutOfRange, lblErrComActTemperatureOutOfRange.Text)

                    i = i + 1 : sRepor(i) = LIN

                    ' Function call: Generate Report
                    Dim myStrData(0, 1) As String

                    ' Devicename at left page
                    i = 0 : myStrData(i, 0) = .DeviceName
                    ' The line counter is reused as a row index here; sRepor is already complete
                    ' and is passed whole, so its last index is no longer needed.
                    myStrData(i, 1) = F_ITAL

                    ' Hor. TAB
                    i = i + 1 : Dim myHorTAB(4) As Integer
                    ' Horizontal tab stops in the units frmReportRTX.DataIn expects; the trailing
                    ' notes name which report column each stop serves.
                    myHorTAB(0) = 20           ' von links
                    myHorTAB(1) = 40
                    myHorTAB(2) = 220          ' left X
                    myHorTAB(3) = 330          ' right -
                    myHorTAB(4) = 440          ' right X

                    ' The report form receives the menu caption as title, name plus type as
                    ' header, all lines, the italic page label and the tab stops, then is shown
                    ' modally and disposed once the user closes it.
                    Call frmReportRTX.DataIn(MnuReportToolStripMenuItem.Text, .DeviceName & " " & .DeviceType, sRepor, myStrData, myHorTAB)
                    frmReportRTX.ShowDialog()
                    frmReportRTX.Dispose()

                End With

            Catch ex As Exception

            End Try

            sx = F_UNLI
            sx = F_CENT

        End If
        ' Disposed whether or not the report was created.
        frmComment.Dispose()

    End Sub

    ''' <summary>
    ''' Only the value 1 counts as set for either flag; any other value prints "-". For example,
    ''' active 1 and saved 0 gives "X", tab, "-", tab, text, while active 2 and saved 1 gives "-",
    ''' tab, "X", tab, text.
    ''' </summary>
    Private Function GetErrorMessage4Report(ByVal iErrActually As Integer, ByVal iErrSaved As Integer, ByVal sErrText As String) As String

        If iErrActually = 1 And iErrSaved = 1 Then
            Return "X" & vbTab & "X" & vbTab & sErrText
        ElseIf iErrActually = 1 Then
            Return "X" & vbTab & "-" & vbTab & sErrText
        ElseIf iErrSaved = 1 Then
            Return "-" & vbTab & "X" & vbTab & sErrText
        Else
            Return "-" & vbTab & "-" & vbTab & sErrText
        End If

    End Function

    ''' <summary>
    ''' Interface selection lives entirely in frmMain.
    ''' </summary>
    Private Sub MnuCOMPortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click

        frmMain.ChangeInterface()
    End Sub

    ''' <summary>
    ''' Builds a 17-entry byte array (indices 0 to 16) to filter the language choice; entries not
    ''' set below stay 0. How the values are read is up to frmMain.ChangeLanguageFiltered.
    ''' </summary>
    Private Sub MnuLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click

        Dim iaLanguage(16) As Byte

        iaLanguage(2) = 4
        iaLanguage(4) = 6
        iaLanguage(5) = 7
        iaLanguage(6) = 8
        iaLanguage(7) = 9
        iaLanguage(8) = 10
        iaLanguage(9) = 11

        iaLanguage(10) = 12
        iaLanguage(11) = 13
        iaLanguage(12) = 14

        iaLanguage(14) = 16

        iaLanguage(15) = 17
        iaLanguage(16) = 18

        frmMain.ChangeLanguageFiltered(iaLanguage)

    End Sub

    ''' <summary>
    ''' Shows the device name and type with DISPLAY_VERSION in frmMain's info dialog.
    ''' </summary>
    Private Sub MnuInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        frmMain.ShowProgramInfo(gclsGsOsaData.DeviceName & " " & gclsGsOsaData.DeviceType, DISPLAY_VERSION)
    End Sub

    ''' <summary>
    ''' Temperature is stored in hundredths of a degree Celsius: a raw 2350 becomes 23.5 and is
    ''' shown as "23.5" plus the Celsius unit text. The choice is saved at once so the next
    ''' constructor run checks the same item.
    ''' </summary>
    Private Sub MnuCelsiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCelsiusToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = True
        MnuFahrenheitToolStripMenuItem.Checked = False

        lblTemperature.Text = Format(gclsGsOsaData.Temperature / 100, "#0.0") & " " & frmMainText.Label17.Text


        My.Settings.Temperature = 0
        My.Settings.Save()
    End Sub

    Private Sub MnuFahrenheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFahrenheitToolStripMenuItem.Click
        MnuCelsiusToolStripMenuItem.Checked = False
        MnuFahrenheitToolStripMenuItem.Checked = True

        ' Same raw value converted to Fahrenheit: 2350 / 100 = 23.5, times 9 / 5 = 42.3, plus 32 =
        ' 74.3.
        lblTemperature.Text = Format(gclsGsOsaData.Temperature / 100 * 9 / 5 + 32, "#0.0") & " " & frmMainText.Label18.Text

        My.Settings.Temperature = 1
        My.Settings.Save()
    End Sub

    Private Sub MnuShowLoggerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuShowLoggerToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' The proof-test form is shown and brought forward before DataIn is called;
    ''' gblnProoftestIsOpen records for other code that it is open.
    ''' </summary>
    Private Sub MnuProoftestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProoftestToolStripMenuItem.Click

        frmGsOsaProof.Show()
        frmGsOsaProof.BringToFront()
        frmGsOsaProof.DataIn()
        gblnProoftestIsOpen = True
    End Sub

    ''' <summary>
    ''' One-shot: the first tick returns the RX LED to white and stops the timer, so each Led_RX_On
    ''' gives one short green flash lasting one timer interval.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False

    End Sub
    ''' <summary>
    ''' Lights the RX LED; tmrLED_RX_Tick turns it off again after the timer interval.
    ''' </summary>
    Private Sub Led_RX_On()

        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True

    End Sub

    ''' <summary>
    ''' Redraws the bar on every paint at the current BargraphPercentValue, so that value must be
    ''' set and the picture invalidated to show a new reading.
    ''' </summary>
    Private Sub picGraph01_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph01.Paint

        With mclsGraph01
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With

    End Sub

    ''' <summary>
    ''' Fills the 21 scale labels with the even values 2 to 22 on even indices and blanks on odd
    ''' indices, so every second tick is unlabelled. Index 0 sits at the bottom tick in
    ''' fraGraph01_Paint.
    ''' </summary>
    Private Sub SetGraph01_Scale_10_22()

        lblGraph01_0.Text = "2"
        lblGraph01_1.Text = ""
        lblGraph01_2.Text = "4"
        lblGraph01_3.Text = ""
        lblGraph01_4.Text = "6"
        lblGraph01_5.Text = ""
        lblGraph01_6.Text = "8"
        lblGraph01_7.Text = ""
        lblGraph01_8.Text = "10"
        lblGraph01_9.Text = ""
        lblGraph01_10.Text = "12"
        lblGraph01_11.Text = ""
        lblGraph01_12.Text = "14"
        lblGraph01_13.Text = ""
        lblGraph01_14.Text = "16"
        lblGraph01_15.Text = ""
        lblGraph01_16.Text = "18"
        lblGraph01_17.Text = ""
        lblGraph01_18.Text = "20"
        lblGraph01_19.Text = ""
        lblGraph01_20.Text = "22"

    End Sub

    ''' <summary>
    ''' Draws 21 ticks, each 8 pixels long, just left of picGraph01 on the frame, and moves each
    ''' scale label so its Top is 7 pixels above its tick. Nothing is drawn unless the picture has a
    ''' FixedSingle border. For example, with Height 202 and Top 10, iStep is 2 and iBottom is 211,
    ''' so tick i lies at 211 - 10 * i: tick 0 at 211 and tick 20 at 11.
    ''' </summary>
    Private Sub fraGraph01_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph01.Paint

        Const MAXSCALES As Integer = 20
        Dim mXpos As Integer
        Dim iStep As Double
        Dim iBottom As Integer
        Dim i As Integer

        With picGraph01

            If .BorderStyle = BorderStyle.FixedSingle Then

                ' Length of a step:
                iStep = (.Height - 2) / 100
                ' Bottom position:
                iBottom = .Top + .Height - 1

                ' Draw scala:
                For i = 0 To MAXSCALES

                    ' The scala line:
                    mXpos = CInt(iBottom - iStep * i * 100 / MAXSCALES)
                    ' The top tick is lifted one pixel so it meets the picture's top border row:
                    ' in the example, 11 becomes 10, which is the picture's Top.
                    If i = MAXSCALES Then
                        mXpos = mXpos - 1
                    End If
                    ' A new pen and Graphics are created and disposed for every tick; the drawing
                    ' goes through CreateGraphics on fraGraph01, not through the paint event's
                    ' Graphics.
                    Dim myPen As Pen = New Pen(Color.Black)
                    Dim formGraphics As System.Drawing.Graphics
                    formGraphics = fraGraph01.CreateGraphics
                    formGraphics.DrawLine(myPen, .Left - 8, mXpos, .Left, mXpos)
                    myPen.Dispose()
                    formGraphics.Dispose()

                    ' Draw the label/text. We switch the label.

                    Select Case i

                        ' Scale ...
                        Case 0
                            lblGraph01_0.Top = mXpos - 7
                        Case 1
                            lblGraph01_1.Top = mXpos - 7
                        Case 2
                            lblGraph01_2.Top = mXpos - 7
                        Case 3
                            lblGraph01_3.Top = mXpos - 7
                        Case 4
                            lblGraph01_4.Top = mXpos - 7
                        Case 5
                            lblGraph01_5.Top = mXpos - 7
                        Case 6
                            lblGraph01_6.Top = mXpos - 7
                        Case 7
                            lblGraph01_7.Top = mXpos - 7
                        Case 8
                            lblGraph01_8.Top = mXpos - 7
                        Case 9
                            lblGraph01_9.Top = mXpos - 7
                        Case 10
                            lblGraph01_10.Top = mXpos - 7
                        Case 11
                            lblGraph01_11.Top = mXpos - 7
                        Case 12
                            lblGraph01_12.Top = mXpos - 7
                        Case 13
                            lblGraph01_13.Top = mXpos - 7
                        Case 14
                            lblGraph01_14.Top = mXpos - 7
                        Case 15
                            lblGraph01_15.Top = mXpos - 7
                        Case 16
                            lblGraph01_16.Top = mXpos - 7
                        Case 17
                            lblGraph01_17.Top = mXpos - 7
                        Case 18
                            lblGraph01_18.Top = mXpos - 7
                        Case 19
                            lblGraph01_19.Top = mXpos - 7
                        Case 20
                            lblGraph01_20.Top = mXpos - 7

                    End Select

                Next i

            End If

        End With

    End Sub

    ''' <summary>
    ''' Closing this window ends the whole program through frmMain, as the Close menu item does.
    ''' </summary>
    Private Sub frmGsOsa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        frmMain.CloseProgram()

    End Sub

    ''' <summary>
    ''' The data class builds the reset command bytes and frmMain.DataTx sends them; this handler
    ''' does not change the displayed message state itself.
    ''' </summary>
    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click

        Dim iByteStr() As Byte

        iByteStr = gclsGsOsaData.GetCmdResetMessages()

        frmMain.DataTx(iByteStr)

    End Sub

    ''' <summary>
    ''' Maps an alarm level onto the bargraph height and moves fraAlarmLevel so picAlarmLevelLine
    ''' sits at that height. Out of range it returns False without touching visibility; in range the
    ''' frame is made visible before the try, so later failures leave it shown. Example: min 8, max
    ''' 22, level 15, picture Top 10 and Height 202, line Top 3 gives i = 211, j = 2, k = 0.14, l =
    ''' 50, m = 100, so the frame Top is 211 - 3 - 100 = 108.
    ''' </summary>
    Private Function SetAlarmLevelPosition(ByVal dblAlarmLevel As Double, ByVal dblBargraphMin As Double, ByVal dblBargraphMax As Double) As Boolean

        ' Is alarm level out of bargraph range?

        If dblAlarmLevel < dblBargraphMin Or dblAlarmLevel > dblBargraphMax Then

            ' Yes, alarm level is out of range
            Return False

        End If

        ' No, alarm level is visible
        fraAlarmLevel.Visible = True

        ' Any exception in the calculation, such as CInt overflowing, is caught and reported as
        ' False.
        Try
            Dim i As Integer
            Dim j As Double
            Dim k As Double
            Dim l As Double

            ' Bottom position:
            i = picGraph01.Top + picGraph01.Height - 1

            ' Length of a step:
            j = (picGraph01.Height - 2) / 100   ' Pixel/%

            ' k = gorße
            k = (dblBargraphMax - dblBargraphMin) / 100

            ' k is 0 only when min equals max; a level equal to both passes the range check, so
            ' this guard stops the division below.
            If k = 0 Then

                Return False

            End If

            l = (dblAlarmLevel - dblBargraphMin) / k

            Dim m As Double
            m = j * l

            ' At the maximum the frame goes up one more pixel, matching the one-pixel lift of the
            ' top tick in fraGraph01_Paint.
            If dblAlarmLevel = dblBargraphMax Then
                fraAlarmLevel.Top = CInt(i - picAlarmLevelLine.Top - m - 1)
            Else
                fraAlarmLevel.Top = CInt(i - picAlarmLevelLine.Top - m)
            End If

            Return True

        Catch ex As Exception

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves with a name built from DeviceSaveName, the serial number and today's date as
    ''' four-digit year, two-digit month and two-digit day, joined by underscores. It passes False
    ''' where the Save menu passes True.
    ''' </summary>
    Private Sub AutoSave()

        Dim mSaveName As String

        With gclsGsOsaData


            ' For written string in frmMain:
            mSaveName = .DeviceSaveName & "_" & .SerialNumber & "_" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

        End With

        ' Call the save string rutine in frmMain
        frmMain.MakeSaveString(gclsGsOsaData.DeviceData, mSaveName, False)

    End Sub

End Class
