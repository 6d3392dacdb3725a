''' <summary>
''' Runs an oxygen-sensor proof test as a UI state machine driven by DataIn, which another form
''' calls with each new reading held in frmGsOsa.gclsGsOsaData. btnStart_Click checks the inputs and
''' the device state, then moves miState from 0 to 1. From then on, each DataIn call stores a sample
''' in maO2Data, and StateMachine steps through waiting for a stable start level, the falling phase,
''' the end of the fall and a settling count, while the GoToState methods switch the visible panels.
''' State 5 calls Calculate, which grades the stored curve for T90 time, sensor tolerance and relay
''' states, shows pass or fail, and fills the Friend fields that btnCreateProofProtocol_Click turns
''' into a report. tmrWatchdog resets the test when readings stop arriving, and error states are
''' turned back into a full reset by StateMachine's Case Else branch.
''' </summary>
Public Class frmGsOsaProof

#Region "Constant - Text Design"
    ''' <summary>
    ''' Tag strings appended to protocol lines (bold, underline, italic, centered) and passed inside
    ''' sLine to frmReportRTX.DataIn.
    ''' </summary>
    Const F_BOLD As String = "F_BOLD"
    Const F_UNLI As String = "F_UNLI"
    Const F_ITAL As String = "F_ITAL"
    Const F_CENT As String = "F_CENT"
    Const BLK As String = " "
    Const TAB As String = vbTab
    Const LIN As String = "__________________________________________________________________________________"
    Const EMP As String = ""
    ''' <summary>
    ''' Marks printed in the protocol for a relay snapshot: a stored state of 1 prints OFF, any
    ''' other value prints ON_.
    ''' </summary>
    Const ON_ As String = "X"
    Const OFF As String = "-"

#End Region

#Region "Constant - Responsiveness"
    ''' <summary>
    ''' Number of DataIn calls counted in state 4 before evaluation starts; it is also the progress
    ''' bar maximum, so the bar fills as the counter grows.
    ''' </summary>
    Const SETTLINGCOUNTER As Integer = 120   '120
#End Region

#Region "Constant - clsGsProofData test result criterias"
    ''' <summary>
    ''' A T90 time up to 15 s passes plainly. Up to 15 * 175 / 100 = 26.25 s it passes with a
    ''' percentage over the setpoint, and beyond that it fails. O2_DIFFERENCE_MAX is the allowed gap
    ''' in Vol% between the measured minimum and the test gas, and it is also added to the T90
    ''' target level in StateMachine.
    ''' </summary>
    Const T90_SETPOINT As Single = 15    'sec
    Const T90_MAX_PERCENT As Single = 75    '%
    Const O2_DIFFERENCE_MAX As Single = 0.4   'Vol%
#End Region

#Region "Constant - Timing"
    Const TIMEOUT As Integer = 600
    ''' <summary>
    ''' Maximum age in milliseconds of the newest stored sample before tmrWatchdog aborts the test;
    ''' tmrWatchdog_Tick doubles it in state 4.
    ''' </summary>
    Const WATCHDOG_TIME As Integer = 1800  '[ms]
#End Region

#Region "Constant - Sensor Characteristics"
    Const TEST_RANGE_MIN As Single = 2    '[Vol%]
#End Region

    Const NL As String = vbNewLine

    ''' <summary>
    ''' Index of the newest sample in maO2Data. StateMachine increments before writing, so entry 0
    ''' is never filled by a reading and the data start at 1.
    ''' </summary>
    Dim miIndex As Integer
    ''' <summary>
    ''' Test step: 0 idle, 1 to 4 collecting samples, 5 evaluate on the next reading, 6 finished.
    ''' Negative values are errors that the Case Else branch of StateMachine turns into a reset.
    ''' </summary>
    Dim miState As Integer
    ''' <summary>
    ''' Start level, test-gas level and the T10/T90 switch levels, all in Vol%, set in state 1 of
    ''' StateMachine.
    ''' </summary>
    Dim msngO2LevelStart As Single
    Dim msngO2LevelTest As Single
    Dim msngO2LevelT10Test As Single
    Dim msngO2LevelT90Test As Single
    ''' <summary>
    ''' Tick count of the first sample seen in state 3; 0 means the T90 timeout clock has not
    ''' started yet.
    ''' </summary>
    Dim mlngO2LevelChangeStartTime As Long
    Dim miSettlingCounter As Integer
    Dim mblnProtocolCreated As Boolean
    ''' <summary>
    ''' Last seen board and sensor serial numbers; 0 means none has been seen yet. ResetAll leaves
    ''' them untouched, so DataIn can still detect a change of device after a reset.
    ''' </summary>
    Dim msSerialMB As UInt32
    Dim msSerialO2 As UInt32
    ''' <summary>
    ''' Snapshot of relay states and device data, taken at the end of Calculate and printed by
    ''' btnCreateProofProtocol_Click. For relay states, 1 means OFF.
    ''' </summary>
    Friend gobjProoftestDate As Date
    Friend giStateRelayAlarm1 As Integer
    Friend giStateRelayAlarm2 As Integer
    Friend giStateRelaySignal As Integer
    Friend gsDeviceName As String
    Friend gsDeviceType As String
    Friend gsSerialNumber As String
    Friend gsSerialNumberSensor As String
    Friend gsSoftwareNumber As String
    Friend gsSwitchingThreshold As String
    Friend gsManufacturing As String

    ''' <summary>
    ''' One stored reading: a formatted timestamp, DateTime ticks (10,000 per ms), and the O2 value
    ''' in hundredths of Vol% as delivered in gclsGsOsaData.O2Value.
    ''' </summary>
    Structure StructData
        Friend strDate As String
        Friend lngTime As Long
        Friend intO2Value As Integer
    End Structure

    ''' <summary>
    ''' An upper bound of 600 gives 601 entries; StateMachine aborts with an error once miIndex
    ''' would pass 600.
    ''' </summary>
    Dim maO2Data(600) As StructData
    Dim mclsGraph01 As New clsGraph

    ''' <summary>
    ''' Returns the test to a blank state: stops the watchdog, zeroes counters and levels, sets the
    ''' relay snapshots to 1 (printed as OFF), clears the device strings and every sample, and
    ''' blanks the result labels. Panel layout is left to GoToState0, which every caller shown here
    ''' runs right after.
    ''' </summary>
    Private Sub ResetAll()
        tmrWatchdog.Enabled = False

        miIndex = 0
        miState = 0
        msngO2LevelStart = 0
        msngO2LevelTest = 0
        msngO2LevelT10Test = 0
        msngO2LevelT90Test = 0
        mlngO2LevelChangeStartTime = 0
        miSettlingCounter = 0
        giStateRelayAlarm1 = 1
        giStateRelayAlarm2 = 1
        giStateRelaySignal = 1
        gsDeviceName = EMP
        gsDeviceType = EMP
        gsSerialNumber = EMP
        gsSerialNumberSensor = EMP
        gsSoftwareNumber = EMP
        gsSwitchingThreshold = EMP
        gsManufacturing = EMP
        For i As Integer = 0 To maO2Data.GetUpperBound(0)
            maO2Data(i).strDate = EMP
            maO2Data(i).lngTime = 0
            maO2Data(i).intO2Value = 0
        Next

        pgbWaitSettlingTime.Value = 0
        lblSensorTolerance.Text = EMP
        lblSensorTolerance.BackColor = Color.White
        lblT90Difference.Text = EMP
        lblT90Difference.BackColor = Color.White
        lblRelayStates.Text = EMP
        lblRelayStates.BackColor = Color.White
        fraResultSuccess.Visible = False
        fraResultFail.Visible = False
    End Sub

    ''' <summary>
    ''' Sets up the bargraph scale and colours, hides both test-level markers, prepares the 200 ms
    ''' watchdog (off until start) and the settling progress bar, and resets the test. It then shows
    ''' a warning box while the form is being constructed.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        SetGraph01_Scale_10_22()
        With mclsGraph01
            .BargraphPercentValue = .BargraphConvertToPercent(0, 8, 22)
            .BargraphForecolorLeft = Color.Cyan
            .BargraphForecolorRight = Color.DodgerBlue
        End With
        fraProoftestLevel.Visible = False
        fraProoftestLevel2.Visible = False

        tmrWatchdog.Interval = 200
        tmrWatchdog.Enabled = False

        pgbWaitSettlingTime.Maximum = SETTLINGCOUNTER

        ' Both result frames occupy the same spot; Calculate makes one of them visible and hides
        ' the other.
        fraResultFail.Top = fraResultSuccess.Top
        fraResultFail.Left = fraResultSuccess.Left

        ResetAll()

        miState = 0
        GoToState0()
        MsgBox(EMP _
                 & frmGsOsaText.Label5.Text & NL & NL _
                 & frmGsOsaText.Label6.Text & NL & NL _
                 & frmGsOsaText.Label7.Text, MsgBoxStyle.Exclamation, frmGsOsaText.Label4.Text)

    End Sub

    Private Sub frmGsOsaProof_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblO2TestGasU.Text = frmMainText.Label36.Text   '"Vol%"
    End Sub
    ''' <summary>
    ''' One-shot blink: Led_RX_On lights the receive LED and starts tmrLED_RX, and the first tick
    ''' turns the LED white again and stops the timer.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(sender As Object, e As EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub
#Region "Setzen Graph01"
    Private Sub picGraph01_Paint(sender As Object, e As PaintEventArgs) Handles picGraph01.Paint
        'Fuellhoehe des Graph01

        With mclsGraph01
            ' Repaints the fill using the percentage last stored by DataIn.
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With
    End Sub
    ''' <summary>
    ''' Scale from 2 to 22 Vol% on 21 ticks, 1 Vol% per tick, with every second tick unlabelled.
    ''' This matches the 2 to 22 range used by DataIn and the two level-marker functions.
    ''' </summary>
    Private Sub SetGraph01_Scale_10_22()
        lblGraph01_0.Text = "2"
        lblGraph01_1.Text = EMP
        lblGraph01_2.Text = "4"
        lblGraph01_3.Text = EMP
        lblGraph01_4.Text = "6"
        lblGraph01_5.Text = EMP
        lblGraph01_6.Text = "8"
        lblGraph01_7.Text = EMP
        lblGraph01_8.Text = "10"
        lblGraph01_9.Text = EMP
        lblGraph01_10.Text = "12"
        lblGraph01_11.Text = EMP
        lblGraph01_12.Text = "14"
        lblGraph01_13.Text = EMP
        lblGraph01_14.Text = "16"
        lblGraph01_15.Text = EMP
        lblGraph01_16.Text = "18"
        lblGraph01_17.Text = EMP
        lblGraph01_18.Text = "20"
        lblGraph01_19.Text = EMP
        lblGraph01_20.Text = "22"
    End Sub
    ''' <summary>
    ''' Draws 21 tick marks to the left of picGraph01 on the frame and sets each scale label's Top
    ''' from its tick. Nothing is drawn or moved unless picGraph01 has a FixedSingle border.
    ''' </summary>
    Private Sub fraGraph01_Paint(sender As Object, e As PaintEventArgs) Handles fraGraph01.Paint
        Dim intPosY As Integer
        Dim sngSpaceBetweenPixel As Double
        Dim intBargraphBaseY As Integer
        With picGraph01
            If .BorderStyle = BorderStyle.FixedSingle Then
                'Linien zeichnen
                sngSpaceBetweenPixel = (.Height - 2) / 100
                intBargraphBaseY = .Top + .Height - 1
                For i As Integer = 0 To 20
                    intPosY = CInt(intBargraphBaseY - (sngSpaceBetweenPixel * i * 100 / 20))
                    ' The top tick is moved up one pixel, the same correction the level-marker
                    ' functions apply at the maximum value.
                    If i = 20 Then intPosY -= 1
                    Dim myPen As New Pen(Color.Black)
                    ' The pen and Graphics object are created per tick and disposed right after
                    ' the line is drawn.
                    Dim formGraphics As Graphics = fraGraph01.CreateGraphics()
                    formGraphics.DrawLine(myPen, .Left - 8, intPosY, .Left, intPosY)
                    myPen.Dispose()
                    formGraphics.Dispose()

                    'Labels positionieren
                    Select Case i
                        Case 0
                            lblGraph01_0.Top = intPosY - 7
                        Case 1
                            lblGraph01_1.Top = intPosY - 7
                        Case 2
                            lblGraph01_2.Top = intPosY - 7
                        Case 3
                            lblGraph01_3.Top = intPosY - 7
                        Case 4
                            lblGraph01_4.Top = intPosY - 7
                        Case 5
                            lblGraph01_5.Top = intPosY - 7
                        Case 6
                            lblGraph01_6.Top = intPosY - 7
                        Case 7
                            lblGraph01_7.Top = intPosY - 7
                        Case 8
                            lblGraph01_8.Top = intPosY - 7
                        Case 9
                            lblGraph01_9.Top = intPosY - 7
                        Case 10
                            lblGraph01_10.Top = intPosY - 7
                        Case 11
                            lblGraph01_11.Top = intPosY - 7
                        Case 12
                            lblGraph01_12.Top = intPosY - 7
                        Case 13
                            lblGraph01_13.Top = intPosY - 7
                        Case 14
                            lblGraph01_14.Top = intPosY - 7
                        Case 15
                            lblGraph01_15.Top = intPosY - 7
                        Case 16
                            lblGraph01_16.Top = intPosY - 7
                        Case 17
                            lblGraph01_17.Top = intPosY - 7
                        Case 18
                            lblGraph01_18.Top = intPosY - 7
                        Case 19
                            lblGraph01_19.Top = intPosY - 7
                        Case 20
                            lblGraph01_20.Top = intPosY - 7
                    End Select
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Moves the alarm marker frame to the height of dblAlarmLevel on a bar spanning dblBargraphMin
    ''' to dblBargraphMax, and returns True. An out-of-range level, a zero span or an exception
    ''' returns False; DataIn then hides the marker. Example with Height 202 and range 2 to 22:
    ''' level 10 is (10 - 2) / 0.2 = 40 % of the span, which is 80 pixels above the base line.
    ''' </summary>
    Private Function SetAlarmLevelPosition(dblAlarmLevel As Double, dblBargraphMin As Double, dblBargraphMax As Double) As Boolean
        If dblAlarmLevel < dblBargraphMin Or dblAlarmLevel > dblBargraphMax Then
            Return (False)
        End If

        fraAlarmLevel.Visible = True
        Try
            Dim intAlarmLevelPosBaseY As Integer = picGraph01.Top + picGraph01.Height - 1
            Dim dblSpaceBetweenPixel As Double = (picGraph01.Height - 2) / 100
            Dim dblSpaceBetweenPercent As Double = (dblBargraphMax - dblBargraphMin) / 100
            If dblSpaceBetweenPercent = 0 Then Return (False)
            Dim dblDeltaPercent As Double = (dblAlarmLevel - dblBargraphMin) / dblSpaceBetweenPercent
            Dim dblDeltaPixel As Double = dblSpaceBetweenPixel * dblDeltaPercent

            If dblAlarmLevel = dblBargraphMax Then
                ' At the exact maximum the marker goes one pixel higher, matching the shifted top
                ' tick in fraGraph01_Paint.
                fraAlarmLevel.Top = CInt(intAlarmLevelPosBaseY - picAlarmLevelLine.Top - dblDeltaPixel - 1)
            Else
                fraAlarmLevel.Top = CInt(intAlarmLevelPosBaseY - picAlarmLevelLine.Top - dblDeltaPixel)
            End If

            Return (True)
        Catch ex As Exception
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same mapping as SetAlarmLevelPosition for the test-gas marker. It hides both
    ''' markers first, so an out-of-range or failed call leaves neither one visible.
    ''' </summary>
    Private Function SetProoftestLevelPosition(dblProoftestLevel As Double, dblBargraphMin As Double, dblBargraphMax As Double) As Boolean
        fraProoftestLevel.Visible = False
        fraProoftestLevel2.Visible = False

        If dblProoftestLevel < dblBargraphMin Or dblProoftestLevel > dblBargraphMax Then
            Return (False)
        End If

        Try
            Dim intProoftestLevelPosBaseY As Integer = picGraph01.Top + picGraph01.Height - 1
            Dim dblSpaceBetweenPixel As Double = (picGraph01.Height - 2) / 100
            Dim dblSpaceBetweenPercent As Double = (dblBargraphMax - dblBargraphMin) / 100
            If dblSpaceBetweenPercent = 0 Then Return (False)
            Dim dblDeltaPercent As Double = (dblProoftestLevel - dblBargraphMin) / dblSpaceBetweenPercent
            Dim dblDeltaPixel As Double = dblSpaceBetweenPixel * dblDeltaPercent

            If dblProoftestLevel = dblBargraphMax Then
                fraProoftestLevel.Top = CInt(intProoftestLevelPosBaseY - picProoftestLevelLine.Top - dblDeltaPixel - 1)
            Else
                fraProoftestLevel.Top = CInt(intProoftestLevelPosBaseY - picProoftestLevelLine.Top - dblDeltaPixel)
            End If

            ' The second marker copies the first one's height and text, and only one of the two is
            ' shown.
            fraProoftestLevel2.Top = fraProoftestLevel.Top
            lblProoftestLevel2.Text = lblProoftestLevel.Text

            ' SwitchingThreshold is in tenths of Vol%. When the threshold lies less than 0.5 Vol%
            ' above the test level, the second marker replaces the first. Example: threshold 190
            ' (19.0) with test gas 18.7 gives 0.3, which selects fraProoftestLevel2.
            If frmGsOsa.gclsGsOsaData.SwitchingThreshold / 10 - dblProoftestLevel < 0.5 Then
                fraProoftestLevel2.Visible = True
                fraProoftestLevel.Visible = False
            Else
                fraProoftestLevel2.Visible = False
                fraProoftestLevel.Visible = True
            End If

            Return (True)
        Catch ex As Exception
            Return (False)
        End Try
    End Function

#End Region

    Private Sub frmGsOsaProof_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the open flag on frmGsOsa however the form gets closed.
        frmGsOsa.gblnProoftestIsOpen = False
    End Sub

    ''' <summary>
    ''' Checks the last iNumOfValues entries ending at miIndex, and returns -1 while miIndex is
    ''' below iNumOfValues - 1. Otherwise it returns their mean in Vol%, negated when any step
    ''' between neighbours exceeds iDeltaO2Max or max minus min exceeds iRangeO2Max (both limits in
    ''' hundredths). Example: 2090, 2095, 2088 with limits 10 and 20 give steps +5 and -7 and a
    ''' range of 7, so +20.91 is returned.
    ''' </summary>
    Private Function CheckStability(iDeltaO2Max As Integer, iRangeO2Max As Integer, iNumOfValues As Integer) As Single
        If miIndex < iNumOfValues - 1 Then Return (-1)  'Noch nicht genuegend Daten gesammelt

        Dim i As Integer
        Dim sngO2Average As Single = 0
        For i = miIndex To miIndex - iNumOfValues + 1 Step -1
            sngO2Average += maO2Data(i).intO2Value
        Next
        sngO2Average = sngO2Average / iNumOfValues / 100

        Dim iDeltaO2PositiveMax As Integer = 0
        Dim iDeltaO2NegativeMax As Integer = 0
        ' Stops one entry earlier than the other loops because each step compares entry i with i -
        ' 1, which yields iNumOfValues - 1 differences.
        For i = miIndex To miIndex - iNumOfValues + 1 + 1 Step -1
            If maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value > iDeltaO2PositiveMax Then iDeltaO2PositiveMax = maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value
            If maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value < iDeltaO2NegativeMax Then iDeltaO2NegativeMax = maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value
        Next

        ' The minimum starts at 10100 hundredths, so any smaller sample replaces it.
        Dim iO2LevelMin As Integer = 10100
        Dim iO2LevelMax As Integer = 0
        For i = miIndex To miIndex - iNumOfValues + 1 Step -1
            If maO2Data(i).intO2Value > iO2LevelMax Then iO2LevelMax = maO2Data(i).intO2Value
            If maO2Data(i).intO2Value < iO2LevelMin Then iO2LevelMin = maO2Data(i).intO2Value
        Next

        Dim iRangeO2 As Integer = iO2LevelMax - iO2LevelMin

        If (iDeltaO2PositiveMax > iDeltaO2Max) Or (iDeltaO2NegativeMax * -1 > iDeltaO2Max) Or iRangeO2 > iRangeO2Max Then
            Return (sngO2Average * -1)    'Fehler bei der Stabilitaet
        Else
            Return (sngO2Average)
        End If

    End Function
    Private Sub WriteProofTestLog(bDeleteLogFile As Boolean)
    End Sub
    Private Sub WriteProofTestResultLog(sResults As String)
    End Sub

    ''' <summary>
    ''' Validates the tester name, the test-gas value and the device state, collecting every failure
    ''' message into one box. The preparation note, state 1 and the watchdog start only when all
    ''' checks pass. The test gas is compared with the switching threshold in hundredths: 10.0 Vol%
    ''' gives 1000 against threshold 190 * 10 = 1900.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Dim blnError As Boolean = False
        Dim strMsg As String = EMP

        If txtNameTester.Text.Length < 4 Then
            blnError = True
            txtNameTester.BackColor = Color.Yellow
            strMsg &= frmGsOsaText.Label8.Text & NL & NL            '"Please enter your name before starting the proof test! (At least 4 characters.)"
        Else
            txtNameTester.BackColor = SystemColors.Window
        End If

        If Not IsNumeric(txtO2TestGas.Text) Then
            blnError = True
            txtO2TestGas.BackColor = Color.Yellow
            strMsg &= frmGsOsaText.Label9.Text & NL & NL        '"Please enter the Oxygen concentration value of the test gas."
        ElseIf CSng(txtO2TestGas.Text) * 100 >= frmGsOsa.gclsGsOsaData.SwitchingThreshold * 10 Then
            blnError = True
            txtO2TestGas.BackColor = Color.Yellow
            strMsg &= frmGsOsaText.Label10.Text & NL & NL      '"The oxygen concentration value of the test gas must be below the switching threshold."
        Else
            txtO2TestGas.BackColor = SystemColors.Window
            ' Places the test-gas marker on the 2 to 22 Vol% scale once the value is known to be
            ' numeric and below the threshold.
            SetProoftestLevelPosition(CSng(txtO2TestGas.Text), 2, 22)
        End If

        With frmGsOsa.gclsGsOsaData
            ' A relay state of 0 or an LED state of 1 is treated as an active alarm, as the
            ' collected messages state.
            If .StateRelayAlarm1 = 0 Or .StateRelayAlarm2 = 0 Or .StateRelaySignal = 0 Or .StateLedAlarm = 1 Then
                blnError = True
                strMsg &= frmGsOsaText.Label11.Text & NL & NL   '"The sensor is not ready for the proof test, because a sampling alarms is active!"
            End If

            If .StateRelayFault = 0 Or .StateLedFault = 1 Then
                blnError = True
                strMsg &= frmGsOsaText.Label12.Text & NL & NL   '"The sensor is not ready for the proof test, because a fault alarm is active!"
            End If

            If .StateNormalOperation = 0 Then
                blnError = True
                strMsg &= frmGsOsaText.Label13.Text & NL & NL   '"The sensor is not ready for the proof test!"
            End If

            ' The live reading must be at least 2.00 Vol% above the test gas; for 10.0 Vol% test
            ' gas, O2Value must reach 1200. This runs only when nothing else failed, so CSng never
            ' sees a non-numeric entry here.
            If Not blnError Then
                If (.O2Value < (CSng(txtO2TestGas.Text) * 100 + 200)) Then
                    blnError = True
                    strMsg &= frmGsOsaText.Label14.Text & NL & NL
                End If
            End If

        End With

        If Not blnError Then
            ' The note box is modal, so state 1 and the watchdog begin only after the user closes
            ' it.
            ShowPreparationMessage()
            miState = 1
            GoToState1()
            tmrWatchdog.Enabled = True

        Else
            MsgBox(strMsg, MsgBoxStyle.Critical, frmGsOsaText.Label15.Text)   'Cannot start proof test!
        End If
    End Sub

    Private Sub ShowPreparationMessage()
        MsgBox("" _
               & frmGsOsaText.Label37.Text & NL & NL _
               & frmGsOsaText.Label38.Text & NL & NL _
               & frmGsOsaText.Label39.Text & NL & NL _
               & frmGsOsaText.Label40.Text & NL & NL _
               & frmGsOsaText.Label41.Text & NL & NL _
               & frmGsOsaText.Label42.Text & NL & NL _
               & frmGsOsaText.Label43.Text, MsgBoxStyle.Information, frmGsOsaText.Label36.Text) '"Note"
    End Sub

    ''' <summary>
    ''' Cancel is enabled from GoToState1 until GoToState5, and it resets without asking.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ResetAll()
        miState = 0
        GoToState0()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default button, only while no protocol has been
    ''' created for the current result. After a protocol exists, it clears the flag and resets
    ''' directly.
    ''' </summary>
    Private Sub btnRestartTest_Click(sender As Object, e As EventArgs) Handles btnRestartTest.Click
        Dim iMsgResult As MsgBoxResult
        Dim strMsg As String = frmGsOsaText.Label16.Text & NL & NL & frmGsOsaText.Label17.Text

        If Not mblnProtocolCreated Then
            iMsgResult = MsgBox(strMsg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, btnRestartTest.Text)
            If iMsgResult = MsgBoxResult.Yes Then
                ResetAll()
                miState = 0
                GoToState0()
            Else
                Exit Sub
            End If
        Else
            mblnProtocolCreated = False
            ResetAll()
            miState = 0
            GoToState0()
        End If
    End Sub

    ''' <summary>
    ''' Builds the protocol as an array of text lines, with format tags appended where needed, and
    ''' hands it to frmReportRTX along with a title array. mblnProtocolCreated is set first, so
    ''' close and restart stop asking for confirmation even if building the report throws. Any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub btnCreateProofProtocol_Click(sender As Object, e As EventArgs) Handles btnCreateProofProtocol.Click
        Dim sLine() As String
        Dim iIdx As Integer
        Dim iAnz As Integer
        Dim sRelayState As String

        mblnProtocolCreated = True
        ' 151 slots; iAnz is the index of the last filled line and stays well below the bound.
        ReDim sLine(150)
        Try
            iAnz = -1
            iAnz += 1 ' = 0
            sLine(iAnz) = frmMainText.Label38.Text & F_BOLD & F_CENT  '"PROOF TEST PROTOCOL"

            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmMainText.Label39.Text & BLK & frmMain.gsAppName & BLK & frmMain.gsAppVersion & F_CENT

            iAnz += 1
            sLine(iAnz) = LIN

            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmMainText.Label41.Text & TAB & gobjProoftestDate
            Dim tabStr As String
            ' Labels of five characters or fewer get an extra tab, so the tester's name lines up
            ' with the other values.
            If lblNameTester.Text.Length <= 5 Then
                tabStr = TAB
            Else
                tabStr = EMP
            End If
            iAnz += 1
            sLine(iAnz) = lblNameTester.Text & TAB & tabStr & txtNameTester.Text

            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmMainText.Label40.Text & TAB & gsDeviceName & BLK & gsDeviceType
            iAnz += 1
            sLine(iAnz) = EMP
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblSerialNumberLeg.Text & TAB & gsSerialNumber
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblSerialNumberSensorLeg.Text & TAB & gsSerialNumberSensor
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblSoftwareNumberLeg.Text & TAB & gsSoftwareNumber

            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmGsOsaText.Label3.Text & TAB & gsManufacturing  '"Manufacturing date:"
            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmGsOsaText.Label1.Text & TAB & gsSwitchingThreshold & BLK & frmMainText.Label36.Text  '"Switching threshold:"

            iAnz += 1
            sLine(iAnz) = lblO2TestGas.Text & TAB & txtO2TestGas.Text & BLK & frmMainText.Label36.Text  '"Oxygen concentration value of the test gas:"
            iAnz += 1
            sLine(iAnz) = EMP

            iAnz += 1
            sLine(iAnz) = frmGsOsaText.Label35.Text & F_BOLD  '"Relay states"

            iAnz += 1
            sLine(iAnz) = EMP

            ' Relay snapshots taken by Calculate: 1 prints OFF, any other value prints ON_.
            If giStateRelayAlarm1 = 1 Then
                sRelayState = OFF
            Else
                sRelayState = ON_
            End If
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblRelayAlarm1.Text & TAB & sRelayState

            If giStateRelayAlarm2 = 1 Then
                sRelayState = OFF
            Else
                sRelayState = ON_
            End If
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblRelayAlarm2.Text & TAB & sRelayState

            If giStateRelaySignal = 1 Then
                sRelayState = OFF
            Else
                sRelayState = ON_
            End If
            iAnz += 1
            sLine(iAnz) = frmGsOsa.lblRelaySignal.Text & TAB & sRelayState
            iAnz += 1
            sLine(iAnz) = EMP
            iAnz += 1
            sLine(iAnz) = fraResults.Text & F_BOLD
            iAnz += 1
            sLine(iAnz) = EMP
            iAnz += 1
            sLine(iAnz) = lblSensorToleranceD.Text & TAB & lblSensorTolerance.Text
            iAnz += 1
            sLine(iAnz) = lblT90DifferenceD.Text & TAB & lblT90Difference.Text
            iAnz += 1
            sLine(iAnz) = lblRelayStatesD.Text & TAB & lblRelayStates.Text
            iAnz += 1
            sLine(iAnz) = EMP
            ' Visible reads False while the parent frame is hidden, so the fail text is printed
            ' unless the success frame is showing.
            If lblResultSuccess.Visible Then
                iAnz += 1
                sLine(iAnz) = frmMainText.Label42.Text & TAB & lblResultSuccess.Text & F_BOLD
            Else
                iAnz += 1
                sLine(iAnz) = frmMainText.Label42.Text & TAB & lblResultFail.Text & F_BOLD
            End If
            iAnz += 1
            sLine(iAnz) = LIN

            ' Row 0 holds the device name with the italic tag. Row 1 holds the heading with 14,
            ' which is converted to the string "14" in the String array.
            Dim strTitleArray(1, 1) As String
            iIdx = 0
            strTitleArray(iIdx, 0) = gsDeviceName
            strTitleArray(iIdx, 1) = F_ITAL
            iIdx += 1
            strTitleArray(iIdx, 0) = frmMainText.Label38.Text 'Überschrift
            strTitleArray(iIdx, 1) = 14
            iIdx += 1

            Dim ix(4) As Integer
            ix(0) = 20
            ix(1) = 40
            ix(2) = 220
            ix(3) = 330
            ix(4) = 440
            frmReportRTX.DataIn(frmGsOsa.MnuReportToolStripMenuItem.Text, gsDeviceName & BLK & gsDeviceType & BLK & frmGsOsa.MnuProoftestToolStripMenuItem.Text, sLine, strTitleArray, ix)
            frmReportRTX.ShowDialog()
            ' The report form is disposed once its modal dialog closes.
            frmReportRTX.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same confirmation rule as btnRestartTest_Click, and clears the open flag on
    ''' frmGsOsa before closing.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Dim iMsgResult As MsgBoxResult
        Dim strMsg As String = frmGsOsaText.Label16.Text & NL & NL & frmGsOsaText.Label18.Text

        If Not mblnProtocolCreated Then
            iMsgResult = MsgBox(strMsg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, btnClose.Text)
            If iMsgResult = MsgBoxResult.Yes Then
                frmGsOsa.gblnProoftestIsOpen = False
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            frmGsOsa.gblnProoftestIsOpen = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Entry point for each new reading in frmGsOsa.gclsGsOsaData. It resets the test when the
    ''' board or sensor serial number differs from a non-zero earlier value, then updates the
    ''' bargraph, alarm LED, alarm marker and relay labels, blinks the receive LED and advances
    ''' StateMachine. The first serial numbers seen are only stored, so they do not trigger a reset.
    ''' </summary>
    Friend Sub DataIn()
        Dim blnReset As Boolean = False

        Text = frmGsOsa.Text & BLK & BLK & BLK & frmMainText.Label34.Text
        With frmGsOsa.gclsGsOsaData
            If msSerialMB <> .SerialNumber Then
                If msSerialMB <> 0 Then blnReset = True
                msSerialMB = .SerialNumber
            End If

            If msSerialO2 <> .SerialNumberSensor Then
                If msSerialO2 <> 0 Then blnReset = True
                msSerialO2 = .SerialNumberSensor
            End If

            If blnReset Then
                ResetAll()
                miState = 0
                GoToState0()
            End If

            ' O2Value is in hundredths of Vol%: 2090 is shown as 20.9 and placed on the 2 to 22
            ' bar.
            mclsGraph01.BargraphPercentValue = mclsGraph01.BargraphConvertToPercent(.O2Value / 100, 2, 22)
            mclsGraph01.Bargraph(picGraph01, mclsGraph01.BargraphPercentValue)
            lblO2Level.Text = Format$(.O2Value / 100, "#0.0") & BLK & frmMainText.Label36.Text  '"Vol%"
            If .StateLedAlarm = 1 Then
                picLEDAlarmLevel.BackColor = Color.Red
            Else
                picLEDAlarmLevel.BackColor = Color.White
            End If

            ' SwitchingThreshold is in tenths of Vol%, so 190 places the alarm marker at 19.0.
            If Not SetAlarmLevelPosition(.SwitchingThreshold / 10, 2, 22) Then
                fraAlarmLevel.Visible = False
            Else
                fraAlarmLevel.Visible = True
            End If

            ' A relay state of 1 is drawn white on black; any other value is drawn red.
            If .StateRelayAlarm1 = 1 Then
                lblRelayAlarm1.BackColor = Color.White
                lblRelayAlarm1.ForeColor = Color.Black
            Else
                lblRelayAlarm1.BackColor = Color.Red
                lblRelayAlarm1.ForeColor = Color.White
            End If
            If .StateRelayAlarm2 = 1 Then
                lblRelayAlarm2.BackColor = Color.White
                lblRelayAlarm2.ForeColor = Color.Black
            Else
                lblRelayAlarm2.BackColor = Color.Red
                lblRelayAlarm2.ForeColor = Color.White
            End If
            If .StateRelaySignal = 1 Then
                lblRelaySignal.BackColor = Color.White
                lblRelaySignal.ForeColor = Color.Black
            Else
                lblRelaySignal.BackColor = Color.Red
                lblRelaySignal.ForeColor = Color.White
            End If

        End With

        Led_RX_On()
        StateMachine()
    End Sub

    ''' <summary>
    ''' Called once per reading. In states 1 to 4 it stores the reading and aborts on a full buffer
    ''' or an active fault, then it runs the step for miState. Setting miState to -1 inside states 1
    ''' to 4 reaches Case Else in the same call, which resets everything once the message box
    ''' closes.
    ''' </summary>
    Private Sub StateMachine()
        If miState >= 1 And miState <= 4 Then
            If miIndex <= maO2Data.GetUpperBound(0) Then miIndex += 1

            If miIndex > maO2Data.GetUpperBound(0) Then
                miState = -1
                MsgBox(frmGsOsaText.Label20.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)  '"Error memory part, too many values."  - "Error" 
            Else
                ' Ticks are the time base for the T90 and watchdog calculations; the date string
                ' is only kept alongside the sample.
                maO2Data(miIndex).strDate = Now & "." & Now.Millisecond
                maO2Data(miIndex).lngTime = Now.Ticks
                maO2Data(miIndex).intO2Value = frmGsOsa.gclsGsOsaData.O2Value
            End If

            With frmGsOsa
                If .gclsGsOsaData.StateRelayFault = 0 Or .gclsGsOsaData.StateLedFault = 1 Then
                    miState = -1
                    MsgBox(frmGsOsaText.Label21.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)
                End If
            End With
        End If

        Select Case miState
            Case 1
                ' Waits for 20 readings whose steps stay within 0.10 Vol% and whose range stays
                ' within 0.20 Vol%. Too few or unstable readings return a value at or below 0, and
                ' the step is retried on the next reading.
                msngO2LevelStart = CheckStability(10, 20, 20)
                If msngO2LevelStart <= 0 Then Exit Sub

                msngO2LevelTest = CSng(txtO2TestGas.Text)
                ' T10 and T90 switch levels between the start level and the test gas. Example:
                ' start 20.90 and test gas 10.0 give T10 = 20.90 - 10.90 * 0.1 = 19.81 and T90 =
                ' 20.90 - 9.81 = 11.09, which is raised by 0.4 to 11.49 below.
                msngO2LevelT10Test = CSng(msngO2LevelStart - (msngO2LevelStart - msngO2LevelTest) * 0.1)
                msngO2LevelT90Test = CSng(msngO2LevelStart - (msngO2LevelStart - msngO2LevelTest) * 0.9)

                'Correct in T90% Direction because Delta S-Curve
                msngO2LevelT90Test += O2_DIFFERENCE_MAX

                miState = 2
                GoToState2()

            Case 2
                ' Fails if the reading rises more than 0.20 Vol% above the start level; a start of
                ' 20.90 allows up to 2110.
                If maO2Data(miIndex).intO2Value > msngO2LevelStart * 100 + 20 Then
                    miState = -1
                    MsgBox(fraWaitSinkPhase.Text & NL & NL & frmGsOsaText.Label22.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)
                ElseIf CheckStability(20, 40, 2) < 0 Or maO2Data(miIndex).intO2Value <= msngO2LevelT10Test * 100 Then
                    If maO2Data(miIndex).intO2Value <= maO2Data(miIndex - 1).intO2Value Then
                        miState = 3
                        GoToState3()
                    End If
                End If

            Case 3
                ' Any rise between consecutive readings during the fall is an error.
                If maO2Data(miIndex).intO2Value > maO2Data(miIndex - 1).intO2Value Then
                    miState = -1
                    MsgBox(fraWaitSinkPhaseEnd.Text & NL & NL & frmGsOsaText.Label23.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)
                Else
                    ' Reaching the raised T90 level ends the fall; the timeout check below still
                    ' runs in the same pass.
                    If maO2Data(miIndex).intO2Value <= msngO2LevelT90Test * 100 Then
                        miSettlingCounter = 0
                        miState = 4
                        GoToState4()
                    End If
                    ' The fall also ends after more than 26.25 s from the first reading in state
                    ' 3; ticks / 10,000 / 1,000 give seconds.
                    If mlngO2LevelChangeStartTime = 0 Then
                        mlngO2LevelChangeStartTime = maO2Data(miIndex).lngTime
                    ElseIf (Now.Ticks - mlngO2LevelChangeStartTime) / 10000 / 1000 > T90_SETPOINT * (100 + T90_MAX_PERCENT) / 100 Then '26.25 sec
                        'End of O2 change timeout
                        mlngO2LevelChangeStartTime = 0
                        miSettlingCounter = 0
                        miState = 4
                        GoToState4()
                    End If
                End If

            Case 4
                ' Counts readings, not seconds. At 120 the state moves to 5, and the counter and
                ' the progress bar return to 0.
                miSettlingCounter += 1
                If miSettlingCounter >= SETTLINGCOUNTER Then
                    'sec Reaktionszeit und Sensor-Stabilitaet abwarten
                    miSettlingCounter = 0
                    miState = 5
                    GoToState5()
                End If
                If miSettlingCounter <= SETTLINGCOUNTER Then
                    pgbWaitSettlingTime.Value = miSettlingCounter
                End If

            Case 5
                ' Evaluation runs on the first reading after settling, and the watchdog is stopped
                ' because no more samples are stored from here on.
                tmrWatchdog.Enabled = False
                ' Calculate returns 6 on success, -1 for an inconsistent curve and -2 on an
                ' exception. A negative state is reset through Case Else on the next StateMachine
                ' call.
                miState = Calculate()
                If miState = -1 Then
                    MsgBox(frmGsOsaText.Label24.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)
                End If
                If miState = -2 Then
                    MsgBox(frmGsOsaText.Label25.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text)
                End If

                If miState = 6 Then
                    MsgBox(EMP _
                           & frmGsOsaText.Label27.Text & NL & NL _
                           & frmGsOsaText.Label28.Text & NL & NL _
                           & frmGsOsaText.Label29.Text & NL & NL _
                           & frmGsOsaText.Label30.Text & NL & NL _
                           & frmGsOsaText.Label31.Text & NL & NL _
                           & frmGsOsaText.Label32.Text & NL & NL _
                           & frmGsOsaText.Label33.Text, MsgBoxStyle.Exclamation, frmGsOsaText.Label26.Text)
                    Exit Sub
                End If

            ' State 6 keeps the results on screen until something resets the test.
            Case 0, 6     'Idle
            Case Else     'Undefined
                tmrWatchdog.Enabled = False
                ResetAll()
                miState = 0
                GoToState0()
        End Select


    End Sub
    ''' <summary>
    ''' Grades the whole stored curve. It finds the steepest single drop and walks back from it to
    ''' the start of the fall, then takes the overall minimum, computes the T90 level and finds the
    ''' first reading at or below it. It then grades the T90 time, the tolerance between minimum and
    ''' test gas, and the relay states. Returns 6, -1 if the points found are inconsistent, or -2 on
    ''' an exception.
    ''' </summary>
    Private Function Calculate() As Integer
        Try
            Dim i As Integer
            Dim iO2DeltaMin As Integer
            Dim iIdxO2DeltaMin As Integer
            ' iO2DeltaMin starts at 0, so only falling steps count. iIdxO2DeltaMin is the reading
            ' just before the largest drop, and it stays 0 if nothing falls.
            For i = 2 To miIndex
                If maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value < iO2DeltaMin Then
                    iO2DeltaMin = maO2Data(i).intO2Value - maO2Data(i - 1).intO2Value
                    iIdxO2DeltaMin = i - 1
                End If
            Next

            Dim sngO2Start As Single
            Dim iIdxO2Start As Integer
            ' Going back from the drop, the start is the first reading that is not more than 0.10
            ' Vol% below either of its two predecessors, so the curve was still level there. The
            ' loop stops at 3 so that i - 2 stays at 1 or above.
            For i = iIdxO2DeltaMin To 3 Step -1
                If maO2Data(i).intO2Value - (maO2Data(i - 1).intO2Value - 10) >= 0 And maO2Data(i).intO2Value - (maO2Data(i - 2).intO2Value - 10) >= 0 Then
                    sngO2Start = maO2Data(i).intO2Value / 100
                    iIdxO2Start = i
                    Exit For
                End If
            Next

            ' Overall minimum in Vol% over all stored readings; any smaller reading replaces the
            ' initial 10100.
            Dim sngO2Min As Single = 10100
            For i = 1 To miIndex
                If maO2Data(i).intO2Value / 100 < sngO2Min Then sngO2Min = maO2Data(i).intO2Value / 100
            Next

            Dim sngO2T90 As Single
            ' Example: start 20.90 and minimum 10.10 give T90 = 20.90 - 10.80 * 0.9 = 11.18.
            sngO2T90 = CSng(sngO2Start - (sngO2Start - sngO2Min) * 0.9)

            Dim sngO2T90MinusData As Single
            Dim iIdxO2T90MinusData As Integer
            ' First reading from the drop onward at or below T90; if none is found,
            ' sngO2T90MinusData stays 0.
            For i = iIdxO2DeltaMin To miIndex
                If maO2Data(i).intO2Value / 100 <= sngO2T90 Then
                    sngO2T90MinusData = CSng(maO2Data(i).intO2Value / 100)
                    iIdxO2T90MinusData = i
                    Exit For
                End If
            Next

            Dim blnError As Boolean = False

            ' Consistency check: a T90 reading that was never found stays 0 and fails the last
            ' comparison whenever the minimum is above 0.
            If sngO2Start < sngO2T90 Or sngO2T90MinusData > sngO2T90 Or sngO2Min > sngO2T90MinusData Then
                blnError = True
            End If

            If blnError Then
                Calculate = -1
                Exit Function
            End If

            ' T90 time is the tick difference between the start reading and the T90 reading,
            ' converted to seconds.
            Dim sngT90DeltaTime As Single = (maO2Data(iIdxO2T90MinusData).lngTime - maO2Data(iIdxO2Start).lngTime) / 10000 / 1000  'sec
            Dim blnTestResultError As Boolean = False
            Dim sngT90MaxLimit As Single = T90_SETPOINT * (100 + T90_MAX_PERCENT) / 100 '26.25
            If sngT90DeltaTime > sngT90MaxLimit Then
                lblT90Difference.Text = frmMainText.Label35.Text
                lblT90Difference.BackColor = Color.Yellow   'Error
                blnTestResultError = True
            ElseIf sngT90DeltaTime > T90_SETPOINT Then
                Dim sngDeltaPrecentTime As Single
                Try
                    ' Percentage of the 11.25 s span between setpoint and limit: 20 s gives (20 -
                    ' 15) / 0.1125 = 44.4, shown as 44.
                    sngDeltaPrecentTime = (sngT90DeltaTime - T90_SETPOINT) / ((sngT90MaxLimit - T90_SETPOINT) / 100)
                    lblT90Difference.Text = frmMainText.Label10.Text & " (" & Format$(sngDeltaPrecentTime, "#0") & BLK & frmMainText.Label36.Text & ")"
                Catch ex As Exception
                    lblT90Difference.Text = frmMainText.Label10.Text & " (" & frmMainText.Label8.Text & BLK & frmMainText.Label36.Text & ")"
                End Try
                lblT90Difference.BackColor = Color.White
            Else
                lblT90Difference.Text = frmMainText.Label10.Text
                lblT90Difference.BackColor = Color.White
            End If

            Dim sO2Diff As String
            ' Tolerance is the measured minimum minus the test gas, rounded to two decimals before
            ' the check. Minimum 10.30 with test gas 10.0 gives 0.30 and passes; 10.45 gives 0.45
            ' and fails against 0.4.
            sO2Diff = Format$(sngO2Min - msngO2LevelTest, "#0.00")
            lblSensorTolerance.Text = sO2Diff & BLK & frmMainText.Label36.Text
            If CSng(sO2Diff) > O2_DIFFERENCE_MAX Or CSng(sO2Diff) * -1 > O2_DIFFERENCE_MAX Then
                lblSensorTolerance.BackColor = Color.Yellow
                blnTestResultError = True
            Else
                lblSensorTolerance.BackColor = Color.White
            End If

            ' Relay states are read at evaluation time. The check fails if any of the three is 1,
            ' so all must be different from 1 to pass.
            giStateRelayAlarm1 = frmGsOsa.gclsGsOsaData.StateRelayAlarm1
            giStateRelayAlarm2 = frmGsOsa.gclsGsOsaData.StateRelayAlarm2
            giStateRelaySignal = frmGsOsa.gclsGsOsaData.StateRelaySignal

            If frmGsOsa.gclsGsOsaData.StateRelayAlarm1 = 1 Or frmGsOsa.gclsGsOsaData.StateRelayAlarm2 = 1 Or frmGsOsa.gclsGsOsaData.StateRelaySignal = 1 Then
                lblRelayStates.Text = frmMainText.Label35.Text
                lblRelayStates.BackColor = Color.Yellow
                blnTestResultError = True
            Else
                lblRelayStates.Text = frmMainText.Label10.Text
                lblRelayStates.BackColor = Color.White
            End If

            If Not blnTestResultError Then
                'No error
                fraResultFail.Visible = False
                fraResultSuccess.Visible = True
            Else
                'Error
                fraResultFail.Visible = True
                fraResultSuccess.Visible = False
            End If

            ' Device details are copied here, so the protocol prints the values taken when the
            ' result was graded.
            gobjProoftestDate = Now
            gsDeviceName = frmGsOsa.gclsGsOsaData.DeviceName
            gsDeviceType = frmGsOsa.gclsGsOsaData.DeviceType
            gsSerialNumber = frmGsOsa.lblSerialNumber.Text
            gsSerialNumberSensor = frmGsOsa.lblSerialNumberSensor.Text
            gsSoftwareNumber = frmGsOsa.lblSoftwareNumber.Text
            gsSwitchingThreshold = Format$(frmGsOsa.gclsGsOsaData.SwitchingThreshold / 10, "#0.0")
            gsManufacturing = frmGsOsa.lblManufacturing.Text

            Calculate = 6
            Exit Function
        Catch ex As Exception
            Calculate = -2
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Idle layout: user input enabled, every step panel disabled with its labels and progress bars
    ''' hidden, and results and buttons disabled.
    ''' </summary>
    Private Sub GoToState0()
        btnCancel.Enabled = False
        fraUserInput.Enabled = True
        lblWaitStartNiveau.Visible = False
        pgbWaitStartNiveau.Visible = False
        fraWaitStartNiveau.Enabled = False
        lblWaitStartNiveauFinished.Visible = False

        fraWaitSinkPhase.Enabled = False
        lblWaitSinkPhase1.Visible = False
        lblWaitSinkPhase2.Visible = False
        lblWaitSinkPhase.Visible = False
        pgbWaitSinkPhase.Visible = False
        lblWaitSinkPhaseFinished.Visible = False

        fraWaitSinkPhaseEnd.Enabled = False
        lblWaitSinkPhaseEnd.Visible = False
        pgbWaitSinkPhaseEnd.Visible = False
        lblWaitSinkPhaseEndFinished.Visible = False

        fraWaitSettlingTime.Enabled = False
        lblWaitSettlingTime.Visible = False
        pgbWaitSettlingTime.Visible = False
        pgbWaitSettlingTime.Value = 0
        lblWaitSettlingTimeFinished.Visible = False

        fraResults.Enabled = False

        fraButtons.Enabled = False


    End Sub
    ''' <summary>
    ''' GoToState1 to GoToState5 each hide the previous step's waiting elements, show its finished
    ''' label and enable the next step's panel.
    ''' </summary>
    Private Sub GoToState1()
        btnCancel.Enabled = True
        fraUserInput.Enabled = False
        lblWaitStartNiveau.Visible = True
        pgbWaitStartNiveau.Visible = True
        fraWaitStartNiveau.Enabled = True   'Start Graph Start_Niveau An
        lblWaitStartNiveauFinished.Visible = False
    End Sub
    Private Sub GoToState2()
        lblWaitStartNiveau.Visible = False
        pgbWaitStartNiveau.Visible = False
        fraWaitStartNiveau.Enabled = False  'Stop Graph Start_Niveau
        lblWaitStartNiveauFinished.Visible = True   'Ein Punkt An

        fraWaitSinkPhase.Enabled = True    'Start Graph SinkPhase An
        lblWaitSinkPhase1.Visible = True
        lblWaitSinkPhase2.Visible = True
        lblWaitSinkPhase.Visible = True
        pgbWaitSinkPhase.Visible = True
        lblWaitSinkPhaseFinished.Visible = False
    End Sub
    Private Sub GoToState3()
        fraWaitSinkPhase.Enabled = False   'Stop Graph SinkPhase
        lblWaitSinkPhase1.Visible = False
        lblWaitSinkPhase2.Visible = False
        lblWaitSinkPhase.Visible = False
        pgbWaitSinkPhase.Visible = False
        lblWaitSinkPhaseFinished.Visible = True    'Ein Punkt An

        fraWaitSinkPhaseEnd.Enabled = True   'Start Graph SinkPhaseEnd An
        lblWaitSinkPhaseEnd.Visible = True
        pgbWaitSinkPhaseEnd.Visible = True
        lblWaitSinkPhaseEndFinished.Visible = False
    End Sub
    Private Sub GoToState4()
        fraWaitSinkPhaseEnd.Enabled = False   'Stop Graph SinkPhaseEnd
        lblWaitSinkPhaseEnd.Visible = False
        pgbWaitSinkPhaseEnd.Visible = False
        lblWaitSinkPhaseEndFinished.Visible = True   'Ein Punkt An

        fraWaitSettlingTime.Enabled = True    'Start Graph Settling Time An
        lblWaitSettlingTime.Visible = True
        pgbWaitSettlingTime.Visible = True
        lblWaitSettlingTimeFinished.Visible = False
    End Sub

    ''' <summary>
    ''' Final step: cancel is disabled, and the results and buttons frames are enabled for protocol,
    ''' restart or close.
    ''' </summary>
    Private Sub GoToState5()
        btnCancel.Enabled = False
        fraWaitSettlingTime.Enabled = False   'Stop Graph Settling Time Aus
        lblWaitSettlingTime.Visible = False
        pgbWaitSettlingTime.Visible = False
        lblWaitSettlingTimeFinished.Visible = True   'Ein Punkt An
        fraResults.Enabled = True   'Results Panel anzeigen
        fraButtons.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every 200 ms while a test is active. If the newest stored reading is older than 1800 ms
    ''' (3600 ms in state 4; ticks / 10,000 give milliseconds), the test is reset to state 0 with a
    ''' timeout message. While miIndex is still 0, no timeout is checked.
    ''' </summary>
    Private Sub tmrWatchdog_Tick(sender As Object, e As EventArgs) Handles tmrWatchdog.Tick
        Dim iFak As Integer
        If miState = 4 Then iFak = 2 Else iFak = 1
        If miIndex >= 1 And miIndex <= maO2Data.GetUpperBound(0) Then
            If (Now.Ticks - maO2Data(miIndex).lngTime) / 10000 > WATCHDOG_TIME * iFak Then
                tmrWatchdog.Enabled = False
                ResetAll()
                miState = 0
                GoToState0()
                MsgBox(frmGsOsaText.Label34.Text, MsgBoxStyle.Critical, frmGsOsaText.Label19.Text) '"No data received - time out."   "Error" 
            End If
        End If
    End Sub

End Class
