' Fills the diagnostic display from the shared gclsTMuSData object: relay module versions, serials
' and relay states, the event each relay is assigned to, error indicators, the bargraph and gauge
' with their scale rulers, the alarm and analysis level markers, and the settings panels. Bars and
' the gauge are drawn by mclsGraph01, mclsGraph02 and mclsGauge01 from their picture boxes' Paint
' events. The surrounding frames' Paint events draw tick marks beside those picture boxes and move
' the scale labels to line up with the ticks, but only while the picture box has a FixedSingle
' border. The level marker functions compute positions from picGraph01's geometry, so they depend
' on its layout. Each settings switch pairs a device view of read-only labels with a user view of
' editable controls and records the current view in mbDeviceSettingsUserMode or
' mbAirflowSettingsUserMode.
Partial Public Class frmTMuS
    Inherits System.Windows.Forms.Form

#Region "Methods"


    ''' <summary>
    ''' Copies the state of both relay modules into the relay page and returns gERR_NO, or
    ''' gERR_OW_ERR if any step throws. Index 0 of each RM_ array feeds the controls suffixed 1 or
    ''' 01, and index 1 feeds those suffixed 2 or 02.
    ''' </summary>
    Private Function ShowCommand07() As Integer
        ' Result code, set only at the end of the Try or in the Catch, so it is always assigned
        ' before the Return.
        Dim e As Integer '20. Kapitel

        Dim memNoActive As String
        Dim memNoModulTMS As Integer

        ' Text shown in every event slot that has nothing assigned, read once so that all of those
        ' slots get the same string.
        memNoActive = maText(167) 'MME: Not active

        Try ' ERROR: Not every error causes an exception in Visual Basic
            '====================
            '15. Kapitel
            'short alias (shortcut)
            With gclsTMuSData
                '====================
                '20. Kapitel
                'e.g.: not a class to access device memory (directly): WS, includes data queue

                memNoModulTMS = 0
                ' Software id as number.variant.version with zero padding to 4, 2 and 3 digits;
                ' for example number 12, variant 3, version 7 gives "0012.03.007".
                lblSoftwareRelaisModule01.Text = _
                    Format(.RM_SoftwareNumber(memNoModulTMS), "0000") & "." & _
                    Format(.RM_SoftwareVariant(memNoModulTMS), "00") & "." & _
                    Format(.RM_SoftwareVersion(memNoModulTMS), "000")
                ' Serial shown as a plain number without padding, unlike the version above.
                lblSerialRelaisModule01.Text = CStr(.RM_Serial(memNoModulTMS))

                ' Switches to the second module; the same three fields feed the labels suffixed
                ' 02.
                memNoModulTMS = 1
                lblSoftwareRelaisModule02.Text = _
                    Format(.RM_SoftwareNumber(memNoModulTMS), "0000") & "." & _
                    Format(.RM_SoftwareVariant(memNoModulTMS), "00") & "." & _
                    Format(.RM_SoftwareVersion(memNoModulTMS), "000")
                lblSerialRelaisModule02.Text = CStr(.RM_Serial(memNoModulTMS))

                ' Each module's RM_RelayStates holds one bit per relay, and bit n (0 to 3) drives
                ' relay n + 1. Inside the parentheses the shift binds tighter than And, so the
                ' test is (state >> n) And 1. For example, state 5 (binary 0101) paints relays 1
                ' and 3 yellow and relays 2 and 4 white.
                memNoModulTMS = 0
                Dim bitWise As Integer
                bitWise = 0
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay1_1Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay1_1Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 1
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay1_2Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay1_2Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 2
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay1_3Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay1_3Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 3
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay1_4Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay1_4Active.BackColor = System.Drawing.Color.White
                End If

                ' Same four bit tests for the second module's states, driving the picRelay2_
                ' boxes.
                memNoModulTMS = 1
                bitWise = 0
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay2_1Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay2_1Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 1
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay2_2Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay2_2Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 2
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay2_3Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay2_3Active.BackColor = System.Drawing.Color.White
                End If
                bitWise = 3
                If (.RM_RelayStates(memNoModulTMS) _
                    >> bitWise And &H1) = 1 Then

                    picRelay2_4Active.BackColor = System.Drawing.Color.Yellow
                Else
                    picRelay2_4Active.BackColor = System.Drawing.Color.White
                End If

                ' Chooses between two layouts. With a pre-alarm or info alarm, module 1 takes the
                ' fixed events (error group, pre-alarm, info alarm, LED illusion) and module 2
                ' shows the four pattern slots. Otherwise module 1 shows the pattern slots and
                ' module 2 is blanked. In every branch relay r checks only its own box at index r
                ' - 1, or no box at all, so no relay ever has two boxes checked.
                If .DeviceHasPreAlarm _
                Or .DeviceHasInfoAlarm Then
                    lblRelay1_Event01.Text = maText(5) 'MME: Error group I
                    'MME: chose error group I
                    maRM1_EventsRelay1(0).Checked = True
                    maRM1_EventsRelay1(1).Checked = False
                    maRM1_EventsRelay1(2).Checked = False
                    maRM1_EventsRelay1(3).Checked = False

                    ' Relay 2 of module 1 shows the pre-alarm only when the device has one. When
                    ' only the info alarm set the outer condition, this relay falls back to the
                    ' not-active text with all boxes clear.
                    If .DeviceHasPreAlarm Then
                        lblRelay1_Event02.Text = maText(6) 'MME: Pre-alarm
                        'MME: chose pre-alarm
                        maRM1_EventsRelay2(0).Checked = False
                        maRM1_EventsRelay2(1).Checked = True
                        maRM1_EventsRelay2(2).Checked = False
                        maRM1_EventsRelay2(3).Checked = False
                    Else
                        lblRelay1_Event02.Text = memNoActive
                        'MME: no pre-alarm
                        maRM1_EventsRelay2(0).Checked = False
                        maRM1_EventsRelay2(1).Checked = False
                        maRM1_EventsRelay2(2).Checked = False
                        maRM1_EventsRelay2(3).Checked = False
                    End If

                    If .DeviceHasInfoAlarm Then
                        lblRelay1_Event03.Text = maText(7) 'MME: Info alarm
                        'MME: chose info alarm
                        maRM1_EventsRelay3(0).Checked = False
                        maRM1_EventsRelay3(1).Checked = False
                        maRM1_EventsRelay3(2).Checked = True
                        maRM1_EventsRelay3(3).Checked = False
                    Else
                        lblRelay1_Event03.Text = memNoActive
                        'MME: no preinfo alarm
                        maRM1_EventsRelay3(0).Checked = False
                        maRM1_EventsRelay3(1).Checked = False
                        maRM1_EventsRelay3(2).Checked = False
                        maRM1_EventsRelay3(3).Checked = False
                    End If

                    ' Relay 4 of module 1 is assigned in this layout whatever the flags are: it
                    ' copies the LED illusion label's current text and checks box 3.
                    lblRelay1_Event04.Text = lblLEDIllusion.Text
                    'MME: LED illusion
                    maRM1_EventsRelay4(0).Checked = False
                    maRM1_EventsRelay4(1).Checked = False
                    maRM1_EventsRelay4(2).Checked = False
                    maRM1_EventsRelay4(3).Checked = True

                    ' A PatternIDIndex entry above zero marks an assigned pattern, and its display
                    ' text comes from mclsPlt.GetPltString. Zero or a negative value shows the
                    ' not-active text and clears all four boxes. Slots 0 to 3 map to relays 1 to
                    ' 4.
                    If .PatternIDIndex(0) > 0 Then
                        lblRelay2_Event01.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(0))
                        'MME: chose final alarm
                        maRM2_EventsRelay1(0).Checked = True
                        maRM2_EventsRelay1(1).Checked = False
                        maRM2_EventsRelay1(2).Checked = False
                        maRM2_EventsRelay1(3).Checked = False
                    Else
                        lblRelay2_Event01.Text = memNoActive
                        maRM2_EventsRelay1(0).Checked = False
                        maRM2_EventsRelay1(1).Checked = False
                        maRM2_EventsRelay1(2).Checked = False
                        maRM2_EventsRelay1(3).Checked = False
                    End If

                    If .PatternIDIndex(1) > 0 Then
                        lblRelay2_Event02.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(1))
                        'MME: chose pre-alarm
                        maRM2_EventsRelay2(0).Checked = False
                        maRM2_EventsRelay2(1).Checked = True
                        maRM2_EventsRelay2(2).Checked = False
                        maRM2_EventsRelay2(3).Checked = False
                    Else
                        lblRelay2_Event02.Text = memNoActive
                        maRM2_EventsRelay2(0).Checked = False
                        maRM2_EventsRelay2(1).Checked = False
                        maRM2_EventsRelay2(2).Checked = False
                        maRM2_EventsRelay2(3).Checked = False
                    End If

                    If .PatternIDIndex(2) > 0 Then
                        lblRelay2_Event03.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(2))
                        'MME: chose info alarm
                        maRM2_EventsRelay3(0).Checked = False
                        maRM2_EventsRelay3(1).Checked = False
                        maRM2_EventsRelay3(2).Checked = True
                        maRM2_EventsRelay3(3).Checked = False
                    Else
                        lblRelay2_Event03.Text = memNoActive
                        maRM2_EventsRelay3(0).Checked = False
                        maRM2_EventsRelay3(1).Checked = False
                        maRM2_EventsRelay3(2).Checked = False
                        maRM2_EventsRelay3(3).Checked = False
                    End If

                    If .PatternIDIndex(3) > 0 Then
                        lblRelay2_Event04.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(3))
                        'MME: LED illusion
                        maRM2_EventsRelay4(0).Checked = False
                        maRM2_EventsRelay4(1).Checked = False
                        maRM2_EventsRelay4(2).Checked = False
                        maRM2_EventsRelay4(3).Checked = True
                    Else
                        lblRelay2_Event04.Text = memNoActive
                        'MME: LED illusion
                        maRM2_EventsRelay4(0).Checked = False
                        maRM2_EventsRelay4(1).Checked = False
                        maRM2_EventsRelay4(2).Checked = False
                        maRM2_EventsRelay4(3).Checked = False
                    End If
                Else
                    ' Without pre-alarm or info alarm, the same four pattern slots that module 2
                    ' uses above move onto module 1, with identical index-to-relay mapping and
                    ' checkbox rules.
                    If .PatternIDIndex(0) > 0 Then
                        lblRelay1_Event01.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(0))
                        'MME: chose final alarm
                        maRM1_EventsRelay1(0).Checked = True
                        maRM1_EventsRelay1(1).Checked = False
                        maRM1_EventsRelay1(2).Checked = False
                        maRM1_EventsRelay1(3).Checked = False
                    Else
                        lblRelay1_Event01.Text = memNoActive
                        maRM1_EventsRelay1(0).Checked = False
                        maRM1_EventsRelay1(1).Checked = False
                        maRM1_EventsRelay1(2).Checked = False
                        maRM1_EventsRelay1(3).Checked = False
                    End If

                    If .PatternIDIndex(1) > 0 Then
                        lblRelay1_Event02.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(1))
                        'MME: chose pre-alarm
                        maRM1_EventsRelay2(0).Checked = False
                        maRM1_EventsRelay2(1).Checked = True
                        maRM1_EventsRelay2(2).Checked = False
                        maRM1_EventsRelay2(3).Checked = False
                    Else
                        lblRelay1_Event02.Text = memNoActive
                        maRM1_EventsRelay2(0).Checked = False
                        maRM1_EventsRelay2(1).Checked = False
                        maRM1_EventsRelay2(2).Checked = False
                        maRM1_EventsRelay2(3).Checked = False
                    End If

                    If .PatternIDIndex(2) > 0 Then
                        lblRelay1_Event03.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(2))
                        'MME: chose info alarm
                        maRM1_EventsRelay3(0).Checked = False
                        maRM1_EventsRelay3(1).Checked = False
                        maRM1_EventsRelay3(2).Checked = True
                        maRM1_EventsRelay3(3).Checked = False
                    Else
                        lblRelay1_Event03.Text = memNoActive
                        maRM1_EventsRelay3(0).Checked = False
                        maRM1_EventsRelay3(1).Checked = False
                        maRM1_EventsRelay3(2).Checked = False
                        maRM1_EventsRelay3(3).Checked = False
                    End If

                    If .PatternIDIndex(3) > 0 Then
                        lblRelay1_Event04.Text _
                        = mclsPlt.GetPltString(.PatternIDIndex(3))
                        'MME: LED illusion
                        maRM1_EventsRelay4(0).Checked = False
                        maRM1_EventsRelay4(1).Checked = False
                        maRM1_EventsRelay4(2).Checked = False
                        maRM1_EventsRelay4(3).Checked = True
                    Else
                        lblRelay1_Event04.Text = memNoActive
                        maRM1_EventsRelay4(0).Checked = False
                        maRM1_EventsRelay4(1).Checked = False
                        maRM1_EventsRelay4(2).Checked = False
                        maRM1_EventsRelay4(3).Checked = False
                    End If

                    'relay module 2: info configure module 2 by module 1

                    lblRelay2_Event01.Text = memNoActive
                    lblRelay2_Event02.Text = memNoActive
                    lblRelay2_Event03.Text = memNoActive
                    lblRelay2_Event04.Text = memNoActive

                    ' Module 2 is left without any assignment: the loop covers indices 0 to 3 of
                    ' all four relays, so every one of its 16 boxes ends unchecked.
                    Dim memNoChoice As Integer
                    For memNoChoice = 0 To 3
                        maRM2_EventsRelay1(memNoChoice).Checked = False
                        maRM2_EventsRelay2(memNoChoice).Checked = False
                        maRM2_EventsRelay3(memNoChoice).Checked = False
                        maRM2_EventsRelay4(memNoChoice).Checked = False
                    Next
                End If

            End With

            ' Reached only when nothing above threw. After an exception, the labels and boxes keep
            ' whatever the method had set before the failing step.
            e = gERR_NO

        Catch ex As Exception

            e = gERR_OW_ERR
        Finally

        End Try

        Return e

    End Function

    ''' <summary>
    ''' Shows one error bit of ErrComMainValid, ErrComMainActually and ErrComMainSaved on a label
    ''' and picture pair. Both controls are visible only while the bit is valid. The picture uses
    ''' the active legend image on yellow for a current error, the saved legend image on white for a
    ''' stored one, and the active image on white for neither. Current is tested before saved, so a
    ''' bit that is both shows as current.
    ''' </summary>
    Private Sub ShowErrMessagesCommon(ByRef objErrLabel As Label, _
                                    ByRef objErrPictureBox As PictureBox, _
                                    ByVal iBitIndex As Integer)


        ' Exceptions are swallowed, so a failing lookup leaves both controls as they were and the
        ' caller receives no sign of it.
        Try ' ERROR: Not every error causes an exception in Visual Basic
            With objErrLabel
                .Visible = gclsTMuSData.ErrComMainValid(iBitIndex)
            End With
            With objErrPictureBox
                .Visible = gclsTMuSData.ErrComMainValid(iBitIndex)
            End With

            'level: yellow rectangle (exclamation triangle),
            '   white rectangle (exclamation triangle),
            '   white dot (neuter triangle)
            If gclsTMuSData.ErrComMainActually(iBitIndex) = True Then

                With objErrPictureBox
                    .Image = picErrActLegend.Image
                    .BackColor = System.Drawing.Color.Yellow
                End With
            ElseIf gclsTMuSData.ErrComMainSaved(iBitIndex) = True Then

                With objErrPictureBox
                    .Image = picErrSavLegend.Image
                    .BackColor = System.Drawing.Color.White
                End With
            Else

                With objErrPictureBox
                    .Image = picErrActLegend.Image
                    .BackColor = System.Drawing.Color.White
                End With
            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Redraws the first bar from the value already stored in mclsGraph01.BargraphPercentValue.
    ''' Changing that value alone shows nothing until picGraph01 repaints.
    ''' </summary>
    Private Sub picGraph01_Paint(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs) _
                                Handles picGraph01.Paint


        With mclsGraph01
            .BargraphPaint(e, picGraph01, .BargraphPercentValue)
        End With
    End Sub

    ''' <summary>
    ''' Unit-less scale text 0 to 10 for the first bargraph. The labels get their vertical positions
    ''' from fraGraph01_Paint, not here.
    ''' </summary>
    Private Sub SetGraph01_Scale_0_10()

        With Me
            .lblGraph01_0.Text = "0"
            .lblGraph01_1.Text = "1"
            .lblGraph01_2.Text = "2"
            .lblGraph01_3.Text = "3"
            .lblGraph01_4.Text = "4"
            .lblGraph01_5.Text = "5"
            .lblGraph01_6.Text = "6"
            .lblGraph01_7.Text = "7"
            .lblGraph01_8.Text = "8"
            .lblGraph01_9.Text = "9"
            .lblGraph01_10.Text = "10"
        End With
    End Sub

    ''' <summary>
    ''' Draws eleven 8-pixel ticks on the frame, just left of picGraph01, at 10 % steps, and sets
    ''' each lblGraph01_ label's Top to 7 pixels above its tick. Nothing is drawn or moved unless
    ''' picGraph01 has a FixedSingle border.
    ''' </summary>
    Private Sub fraGraph01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph01.Paint
        Dim x As Integer
        Dim memXPosition As Integer
        Dim y As Double
        Dim i As Integer

        With picGraph01
            If .BorderStyle = BorderStyle.FixedSingle Then
                ' Pixels per percent, leaving out the two border pixels. For example, a height of
                ' 202 gives y = 2.
                y = CType((.Height - 2) / 100, Double)
                'Abstand zwischen zwei Linien
                x = .Top + .Height - 1
                'bottom of rectangle
                For i = 0 To 10
                    ' Tick i lies i * 10 % above the bottom border line. With Top 20 and Height
                    ' 202, x = 221: i = 0 gives 221, i = 5 gives 121 and i = 10 gives 21.
                    memXPosition = CInt(x - (y * i * 100 / 10))
                    'space of levels: 0-100%: 10% 
                    If i = 10 Then
                        ' The 100 % tick is raised one more pixel so it lands on the top border.
                        ' In the example above, 21 becomes 20, which is picGraph01.Top.
                        memXPosition = memXPosition - 1
                    End If

                    ' Each tick gets its own Pen and a Graphics taken from the frame with
                    ' CreateGraphics, and both are disposed before the next iteration, so none is
                    ' held past the loop.
                    Dim objPen As New Pen(Color.Black)
                    Dim objGraphics As Graphics
                    objGraphics = Me.fraGraph01.CreateGraphics
                    objGraphics.DrawLine(objPen, .Left - 8, memXPosition, .Left, memXPosition)
                    objPen.Dispose()
                    objGraphics.Dispose()

                    ' The 7-pixel offset raises each label's top edge above its tick. Ticks past
                    ' 10 have no label, but the loop never reaches them.
                    Select Case i
                        Case 0
                            lblGraph01_0.Top = CType(memXPosition - 7, Integer)
                        Case 1
                            lblGraph01_1.Top = CType(memXPosition - 7, Integer)
                        Case 2
                            lblGraph01_2.Top = CType(memXPosition - 7, Integer)
                        Case 3
                            lblGraph01_3.Top = CType(memXPosition - 7, Integer)
                        Case 4
                            lblGraph01_4.Top = CType(memXPosition - 7, Integer)
                        Case 5
                            lblGraph01_5.Top = CType(memXPosition - 7, Integer)
                        Case 6
                            lblGraph01_6.Top = CType(memXPosition - 7, Integer)
                        Case 7
                            lblGraph01_7.Top = CType(memXPosition - 7, Integer)
                        Case 8
                            lblGraph01_8.Top = CType(memXPosition - 7, Integer)
                        Case 9
                            lblGraph01_9.Top = CType(memXPosition - 7, Integer)
                        Case 10
                            lblGraph01_10.Top = CType(memXPosition - 7, Integer)
                    End Select
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Passes the airflow as a percentage of the adjusted airflow limit. Fix drops the fraction
    ''' before dividing, and CInt rounds the quotient. For example, AirflowPercent 45.8 with limit
    ''' 60 gives 45 / 60 * 100 = 75. A zero limit or a NaN or infinite airflow draws 0 instead.
    ''' </summary>
    Private Sub picGauge01_Paint(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs) _
                                Handles picGauge01.Paint


        With gclsTMuSData
            If .AdjAirflowLimit <> 0 _
            And Not Single.IsNaN(.AirflowPercent) _
            And Not Single.IsInfinity(.AirflowPercent) Then

                mclsGauge01.GaugePaint(e, picGauge01, _
                    CInt(Fix(.AirflowPercent) / .AdjAirflowLimit * 100))

            Else
                mclsGauge01.GaugePaint(e, picGauge01, 0)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws a ruler of twenty-one 8-pixel ticks at 5 % steps left of picGauge01. It then draws
    ''' three ticks right of it at 20 %, 50 % and 80 % of the height, which lblGauge01_0 to
    ''' lblGauge01_2 are aligned to. Nothing happens unless picGauge01 has a FixedSingle border.
    ''' </summary>
    Private Sub fraGauge01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGauge01.Paint
        Dim x As Integer
        Dim memXPosition As Integer
        Dim y As Double
        Dim i As Integer


        With picGauge01
            If .BorderStyle = BorderStyle.FixedSingle Then
                ' Same geometry as the bargraph ruler: y is pixels per percent inside the border,
                ' and x is the bottom border line.
                y = CType((.Height - 2) / 100, Double)
                'Abstand zwischen zwei Linien
                x = .Top + .Height - 1
                'bottom of smoke bargraph frame

                'ruler: 0-100%
                For i = 0 To 20 'space of levels: 0-100%: 5% 
                    ' With Height 102 and Top 10, y = 1 and x = 111: tick i sits at 111 - 5i, so i
                    ' = 4 is the 20 % mark at 91.
                    memXPosition = CInt(x - (y * i * 5))

                    ' As on the bargraph, the 100 % tick moves up one pixel onto the top border
                    ' line.
                    If i = 20 Then
                        memXPosition = memXPosition - 1
                    End If

                    Dim objPen As New Pen(Color.Black)
                    Dim objGraphics As Graphics
                    objGraphics = Me.fraGauge01.CreateGraphics
                    objGraphics.DrawLine(objPen, .Left - 8, memXPosition, .Left, memXPosition)
                    objPen.Dispose()
                    objGraphics.Dispose()
                Next

                'ruler: 0%, 50%, ..., 100%
                For i = 0 To 2
                    ' Each case sets the position and moves its label 7 pixels above it. The tick
                    ' drawn after the Select then uses that same position. With the example above,
                    ' the three marks land at 91, 61 and 31.
                    Select Case i
                        Case 0
                            memXPosition = CInt(x - (y * 20))
                            lblGauge01_0.Top = CType(memXPosition - 7, Integer)
                        Case 1
                            memXPosition = CInt(x - (y * 50))
                            lblGauge01_1.Top = CType(memXPosition - 7, Integer)
                        Case 2
                            memXPosition = CInt(x - (y * 80))
                            lblGauge01_2.Top = CType(memXPosition - 7, Integer)
                    End Select

                    Dim objPen As New Pen(Color.Black)
                    Dim objGraphics As Graphics
                    objGraphics = Me.fraGauge01.CreateGraphics
                    ' These ticks start at the gauge's right edge (Left + Width) and extend 8
                    ' pixels outward, mirroring the left-hand ruler.
                    objGraphics.DrawLine(objPen, CInt(.Left + .Width), memXPosition, _
                                         CInt(.Left + .Width + 8), memXPosition)
                    objPen.Dispose()
                    objGraphics.Dispose()
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Second bar, drawn by mclsGraph02 from its own stored percent value.
    ''' </summary>
    Private Sub picGraph02_Paint(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs) _
                                Handles picGraph02.Paint


        With mclsGraph02
            .BargraphPaint(e, picGraph02, .BargraphPercentValue)
        End With
    End Sub

    ''' <summary>
    ''' Percentage scale 0 % to 100 % in 10 % steps for the second bargraph, with a space before the
    ''' sign. The positions come from fraGraph02_Paint.
    ''' </summary>
    Private Sub SetGraph02_Scale_0_10()
        Dim memUnit As String


        memUnit = " " & "%" 'MME: % 

        With Me
            .lblGraph02_0.Text = "0" & memUnit
            .lblGraph02_1.Text = "10" & memUnit
            .lblGraph02_2.Text = "20" & memUnit
            .lblGraph02_3.Text = "30" & memUnit
            .lblGraph02_4.Text = "40" & memUnit
            .lblGraph02_5.Text = "50" & memUnit
            .lblGraph02_6.Text = "60" & memUnit
            .lblGraph02_7.Text = "70" & memUnit
            .lblGraph02_8.Text = "80" & memUnit
            .lblGraph02_9.Text = "90" & memUnit
            .lblGraph02_10.Text = "100" & memUnit
        End With
    End Sub

    ''' <summary>
    ''' Same ticks and label placement as fraGraph01_Paint, measured on picGraph02 and drawn on
    ''' fraGraph02.
    ''' </summary>
    Private Sub fraGraph02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph02.Paint
        Dim x As Integer
        Dim memXPosition As Integer
        Dim y As Double
        Dim i As Integer

        With picGraph02
            If .BorderStyle = BorderStyle.FixedSingle Then
                y = CType((.Height - 2) / 100, Double)
                'Abstand zwischen zwei Linien
                x = .Top + .Height - 1
                'bottom of rectangle
                For i = 0 To 10
                    memXPosition = CInt(x - (y * i * 100 / 10))
                    'space of levels: 0-100%: 10% 
                    If i = 10 Then
                        memXPosition = memXPosition - 1
                    End If

                    Dim objPen As New Pen(Color.Black)
                    Dim objGraphics As Graphics
                    objGraphics = Me.fraGraph02.CreateGraphics
                    objGraphics.DrawLine(objPen, .Left - 8, memXPosition, .Left, memXPosition)
                    objPen.Dispose()
                    objGraphics.Dispose()

                    Select Case i
                        Case 0
                            lblGraph02_0.Top = CType(memXPosition - 7, Integer)
                        Case 1
                            lblGraph02_1.Top = CType(memXPosition - 7, Integer)
                        Case 2
                            lblGraph02_2.Top = CType(memXPosition - 7, Integer)
                        Case 3
                            lblGraph02_3.Top = CType(memXPosition - 7, Integer)
                        Case 4
                            lblGraph02_4.Top = CType(memXPosition - 7, Integer)
                        Case 5
                            lblGraph02_5.Top = CType(memXPosition - 7, Integer)
                        Case 6
                            lblGraph02_6.Top = CType(memXPosition - 7, Integer)
                        Case 7
                            lblGraph02_7.Top = CType(memXPosition - 7, Integer)
                        Case 8
                            lblGraph02_8.Top = CType(memXPosition - 7, Integer)
                        Case 9
                            lblGraph02_9.Top = CType(memXPosition - 7, Integer)
                        Case 10
                            lblGraph02_10.Top = CType(memXPosition - 7, Integer)
                    End Select
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Places the alarm marker frame at the height the level reaches on a bargraph scaled from min
    ''' to max. It returns True when placed and False when the level is outside the range, the range
    ''' is empty, or an exception occurs. An out-of-range level leaves Visible untouched, so hiding
    ''' the frame is up to the caller. The geometry always comes from picGraph01.
    ''' </summary>
    Private Function SetAlarmLevelPosition(ByRef objFrame As Panel, _
            ByVal dblAlarmLevel As Double, _
            ByVal dblBargraphMin As Double, _
            ByVal dblBargraphMax As Double) _
            As Boolean


        ' Both bounds are inclusive, so min and max themselves are placed. When min equals max,
        ' only that one value passes, and it then fails the zero-step test below.
        If dblAlarmLevel < dblBargraphMin _
        Or dblAlarmLevel > dblBargraphMax Then

            'alarm level indicator invisible
            SetAlarmLevelPosition = False
        Else
            'alarm level indiciator visible
            objFrame.Visible = True

            ' The frame is already visible here, so a False from the zero-step test or the Catch
            ' still leaves it shown at its old Top.
            Try ' ERROR: Not every error causes an exception in Visual Basic
                Dim intMeanBargraphBottom As Integer
                Dim dblHeightPercentStep As Double
                Dim dblHeightValueStep As Double
                Dim dblAlarmDifferenceToMin As Double
                Dim dblAlarmDifferenceHeight As Double

                ' Bottom border line and pixels per percent, exactly as the ruler ticks compute
                ' them, so the marker matches the tick positions.
                intMeanBargraphBottom = picGraph01.Top + picGraph01.Height - 1
                dblHeightPercentStep = (picGraph01.Height - 2) / 100
                dblHeightValueStep = (dblBargraphMax - dblBargraphMin) / 100
                If dblHeightValueStep = 0 Then

                    SetAlarmLevelPosition = False
                    Exit Function
                Else
                    ' Converts the level to percent of the range and then to pixels. Example: min
                    ' 0, max 10, level 2.5 and Height 202 give 25 % and 50 pixels. With Top 20 the
                    ' bottom is 221, and if picAlarmLevelLine.Top is 3 inside the frame, the frame
                    ' Top becomes 221 - 3 - 50 = 168.
                    dblAlarmDifferenceToMin = (dblAlarmLevel - dblBargraphMin) _
                                              / dblHeightValueStep
                    dblAlarmDifferenceHeight = dblHeightPercentStep * dblAlarmDifferenceToMin

                    ' At the maximum the marker rises one extra pixel, like the 100 % tick, so it
                    ' meets the top border.
                    If (dblAlarmLevel = dblBargraphMax) Then
                        objFrame.Top = CType(intMeanBargraphBottom _
                                       - picAlarmLevelLine.Top _
                                       - dblAlarmDifferenceHeight - 1, Integer)
                    Else
                        objFrame.Top = CType(intMeanBargraphBottom _
                                       - picAlarmLevelLine.Top _
                                       - dblAlarmDifferenceHeight, Integer)
                    End If

                    SetAlarmLevelPosition = True
                End If

            Catch exc As Exception

                SetAlarmLevelPosition = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same mapping and return rules as SetAlarmLevelPosition, here for a PictureBox. It also uses
    ''' picAlarmLevelLine.Top as the in-frame offset and the picGraph01 geometry. After placing the
    ''' frame it centres picAnalysisLevel on it.
    ''' </summary>
    Private Function SetAnalysisLevelPosition(ByRef objFrame As PictureBox, _
            ByVal dblAnalysisLevel As Double, _
            ByVal dblBargraphMin As Double, _
            ByVal dblBargraphMax As Double) _
            As Boolean


        ' Inclusive range check; out of range returns False without changing Visible.
        If dblAnalysisLevel < dblBargraphMin _
        Or dblAnalysisLevel > dblBargraphMax Then

            'analysis level indicator invisible
            SetAnalysisLevelPosition = False
        Else
            'analysis level indiciator visible
            objFrame.Visible = True

            ' The frame is shown before the math, so a zero step or an exception returns False
            ' with the frame visible.
            Try ' ERROR: Not every error causes an exception in Visual Basic
                Dim intMeanBargraphBottom As Integer
                Dim dblHeightPercentStep As Double
                Dim dblHeightValueStep As Double
                Dim dblAnalysisDifferenceToMin As Double
                Dim dblAnalysisDifferenceHeight As Double

                intMeanBargraphBottom = picGraph01.Top + picGraph01.Height - 1
                dblHeightPercentStep = (picGraph01.Height - 2) / 100
                dblHeightValueStep = (dblBargraphMax - dblBargraphMin) / 100
                If dblHeightValueStep = 0 Then

                    SetAnalysisLevelPosition = False
                    Exit Function
                Else
                    ' Level to percent of the range to pixels, computed as in the alarm marker;
                    ' for example, 40 % of a 200-pixel scale gives 80 pixels.
                    dblAnalysisDifferenceToMin = (dblAnalysisLevel - dblBargraphMin) _
                                                 / dblHeightValueStep
                    dblAnalysisDifferenceHeight = dblHeightPercentStep _
                                                  * dblAnalysisDifferenceToMin

                    ' At the maximum the marker moves up one extra pixel to meet the top border
                    ' line.
                    If dblAnalysisLevel = dblBargraphMax Then
                        objFrame.Top = CType(intMeanBargraphBottom _
                                       - picAlarmLevelLine.Top _
                                       - dblAnalysisDifferenceHeight - 1, Integer)
                        ' Top plus half the frame height is rounded by CType to even on a .5. For
                        ' example, frame Top 100 and Height 9 give 104.5, which becomes 104.
                        picAnalysisLevel.Top = CType(objFrame.Top _
                                               + objFrame.Height / 2, Integer)
                    Else
                        objFrame.Top = CType(intMeanBargraphBottom _
                                       - picAlarmLevelLine.Top _
                                       - dblAnalysisDifferenceHeight, Integer)
                        picAnalysisLevel.Top = CType(objFrame.Top _
                                               + objFrame.Height / 2, Integer)
                    End If

                    SetAnalysisLevelPosition = True
                End If

            Catch exc As Exception

                SetAnalysisLevelPosition = False
            End Try
        End If

    End Function

    ''' <summary>
    ''' Device view of the settings: clears the user-mode flag, hides the 15 editable controls and
    ''' buttons, and shows the 13 read-only labels, check boxes and the User button.
    ''' ShowSettingsUser toggles exactly these same two sets the other way.
    ''' </summary>
    Private Sub ShowSettingsDevice()

        mbDeviceSettingsUserMode = False

        Me.cboSensitivityUser.Visible = False
        Me.numAlarmDelayUser.Visible = False
        Me.numAnalysisLevelUser.Visible = False
        Me.numAirflowThresholdUser.Visible = False
        Me.numFaultDelayMinutesUser.Visible = False
        Me.numFaultDelaySecondsUser.Visible = False
        Me.chkFaultLatchUser.Visible = False
        Me.chkLogicSensUser.Visible = False
        Me.chkDynamicAirflowUser.Visible = False
        Me.chkPatternDetectionUser.Visible = False
        Me.chkPatternDetectionPermUser.Visible = False
        Me.chkPatternRelayModulUser.Visible = False
        Me.btnSettingsSave.Visible = False
        Me.btnSettingsCancel.Visible = False
        Me.btnSettingsStandard.Visible = False

        Me.lblSensitivity.Visible = True
        Me.lblAlarmDelay.Visible = True
        Me.lblAnalysisLevel.Visible = True
        Me.lblAirflowThreshold.Visible = True
        Me.lblFaultDelayMinutes.Visible = True
        Me.lblFaultDelaySeconds.Visible = True
        Me.chkFaultLatch.Visible = True
        Me.chkLogicSens.Visible = True
        Me.chkDynamicAirflow.Visible = True
        Me.chkPatternDetection.Visible = True
        Me.chkPatternDetectionPerm.Visible = True
        Me.chkPatternRelayModul.Visible = True
        Me.btnSettingsUser.Visible = True

    End Sub

    ''' <summary>
    ''' Switches the settings panel to user mode, the reverse of ShowSettingsDevice. Each user field
    ''' gets the device's range first and then the device value: the sensitivity list holds the
    ''' device's distinct sensitivities (in %/ft when imperial), the fault delay is split into
    ''' minutes and seconds. A value the range refuses stops the filling; the view still switches.
    ''' </summary>
    Private Sub ShowSettingsUser()
        Dim i As Integer

        Try
            With gclsTMuSData
                Me.cboSensitivityUser.Items.Clear()
                ' Up to 16 sorted slots, holding thousandths; entries of zero or below are
                ' skipped, so the list holds only the valid sensitivities. Metric text has three
                ' decimals, so 1500 becomes "1.500".
                For i = 0 To 15
                    If .AdjSensitivitiesSort(i) > 0 Then
                        If MnuImperialToolStripMenuItem.Checked Then
                            Me.cboSensitivityUser.Items.Add(ObsConverter(CSng(.AdjSensitivitiesSort(i) / 1000), False))
                        Else
                            Me.cboSensitivityUser.Items.Add(Format(.AdjSensitivitiesSort(i) / 1000, "#0.000"))
                        End If
                    End If
                Next
                If MnuImperialToolStripMenuItem.Checked Then
                    ' IndexOf gives -1 when no list item equals the lookup value, and setting
                    ' SelectedIndex to -1 leaves the box with nothing selected rather than
                    ' throwing.
                    Me.cboSensitivityUser.SelectedIndex = Me.cboSensitivityUser.Items.IndexOf(ObsConverter(CSng(.AdjSensitivity), False))
                Else
                    Me.cboSensitivityUser.SelectedIndex = Me.cboSensitivityUser.Items.IndexOf(.AdjSensitivity)
                End If

                ' Minimum and Maximum must be set before Value, because a NumericUpDown throws
                ' when Value falls outside its current range. Such a throw jumps to the Catch and
                ' skips every field below it.
                Me.numAlarmDelayUser.Minimum = .AdjAlarmDelayMin
                Me.numAlarmDelayUser.Maximum = .AdjAlarmDelayMax
                Me.numAlarmDelayUser.Value = .AdjAlarmDelay

                Me.numAnalysisLevelUser.Minimum = .AdjAnalysisLimitMin
                Me.numAnalysisLevelUser.Maximum = .AdjAnalysisLimitMax
                Me.numAnalysisLevelUser.Value = .AdjAnalysisLimit

                Me.numAirflowThresholdUser.Minimum = .AdjAirflowLimitMin
                Me.numAirflowThresholdUser.Maximum = .AdjAirflowLimitMax
                Me.numAirflowThresholdUser.Value = .AdjAirflowLimit

                ' Whole minutes come from integer division and the remainder goes to the seconds
                ' field. For example, 150 s shows as 2 min 30 s. The seconds field's range is not
                ' set here.
                Me.numFaultDelayMinutesUser.Minimum = .AdjFaultDelayMin \ 60
                Me.numFaultDelayMinutesUser.Maximum = .AdjFaultDelayMax \ 60
                Me.numFaultDelayMinutesUser.Value = .AdjFaultDelay \ 60
                Me.numFaultDelaySecondsUser.Value = .AdjFaultDelay Mod 60

                Me.chkFaultLatchUser.Checked = .AdjFaultLatch
                Me.chkLogicSensUser.Checked = .AdjLogicSens
                Me.chkDynamicAirflowUser.Checked = .AdjDynamicAirflow
                Me.chkPatternDetectionUser.Checked = .AdjPatternDetection
                Me.chkPatternDetectionPermUser.Checked = .AdjPatternDetectionPerm
                ' The relay module option counts as on whenever more (or fewer) modules than the
                ' minimum count are present.
                Me.chkPatternRelayModulUser.Checked = (.RelayModuleCount <> .RelayModuleCountMin)
            End With
        Catch ex As Exception

        End Try

        ' The flag and the view switch run even after a failed fill, so user mode can show fields
        ' with stale values.
        mbDeviceSettingsUserMode = True

        Me.lblSensitivity.Visible = False
        Me.lblAlarmDelay.Visible = False
        Me.lblAnalysisLevel.Visible = False
        Me.lblAirflowThreshold.Visible = False
        Me.lblFaultDelayMinutes.Visible = False
        Me.lblFaultDelaySeconds.Visible = False
        Me.chkFaultLatch.Visible = False
        Me.chkLogicSens.Visible = False
        Me.chkDynamicAirflow.Visible = False
        Me.chkPatternDetection.Visible = False
        Me.chkPatternDetectionPerm.Visible = False
        Me.chkPatternRelayModul.Visible = False
        Me.btnSettingsUser.Visible = False

        Me.cboSensitivityUser.Visible = True
        Me.numAlarmDelayUser.Visible = True
        Me.numAnalysisLevelUser.Visible = True
        Me.numAirflowThresholdUser.Visible = True
        Me.numFaultDelayMinutesUser.Visible = True
        Me.numFaultDelaySecondsUser.Visible = True
        Me.chkFaultLatchUser.Visible = True
        Me.chkLogicSensUser.Visible = True
        Me.chkDynamicAirflowUser.Visible = True
        Me.chkPatternDetectionUser.Visible = True
        Me.chkPatternDetectionPermUser.Visible = True
        Me.chkPatternRelayModulUser.Visible = True
        Me.btnSettingsSave.Visible = True
        Me.btnSettingsCancel.Visible = True
        Me.btnSettingsStandard.Visible = True

    End Sub

    ''' <summary>
    ''' Switches the airflow settings to device mode: the user fields and the Save, Cancel and
    ''' Standard buttons are hidden, the device value labels and btnSettingsAirflowUser are shown.
    ''' </summary>
    Private Sub ShowSettingsAirflowDevice()

        ' Device view for airflow. The flag and the visibility sets are the exact reverse of
        ' ShowSettingsAirflowUser.
        mbAirflowSettingsUserMode = False

        Me.numGeoHeightUser.Visible = False
        Me.numAirPressureUser.Visible = False
        Me.cboFanLevelUser.Visible = False
        Me.btnSettingsAirflowSave.Visible = False
        Me.btnSettingsAirflowCancel.Visible = False
        Me.btnSettingsAirflowStandard.Visible = False

        Me.lblGeoHeight.Visible = True
        Me.lblAirPressure.Visible = True
        Me.lblFanLevel.Visible = True
        Me.btnSettingsAirflowUser.Visible = True

    End Sub

    ''' <summary>
    ''' Switches the airflow settings to user mode, ranges first and then the device values. The fan
    ''' level list holds level n + 1 for each set bit n of AdjFanLevelsAvailable (bit 0 = level 1),
    ''' as numbers. An invalid stored air pressure leaves that field as it was.
    ''' </summary>
    Private Sub ShowSettingsAirflowUser()
        Dim i As Integer

        Try
            With gclsTMuSData
                ' Range before value for the same reason as on the settings page: a value outside
                ' the old range would throw and skip the remaining fields.
                Me.numGeoHeightUser.Minimum = .AdjAltitudeMin
                Me.numGeoHeightUser.Maximum = .AdjAltitudeMax
                Me.numGeoHeightUser.Value = .AdjAltitude

                Me.cboFanLevelUser.Items.Clear()
                For i = 0 To 15
                    ' For example, available bits 0 and 2 give the items 1 and 3.
                    If .AdjFanLevelsAvailable(i) Then
                        Me.cboFanLevelUser.Items.Add(i + 1)
                    End If
                Next
                ' Items were added as Integer, so AdjFanLevel is converted with CInt for IndexOf
                ' to find an equal item. With the items 1 and 3, a level of 3 selects index 1, and
                ' an unavailable level leaves nothing selected.
                Me.cboFanLevelUser.SelectedIndex = Me.cboFanLevelUser.Items.IndexOf(CInt(.AdjFanLevel))

                Me.numAirPressureUser.Minimum = .AdjAirPressureMin
                Me.numAirPressureUser.Maximum = .AdjAirPressureMax
                ' Both checks run because And does not short-circuit. They keep CDec from
                ' receiving NaN or infinity, which it cannot convert. A finite value outside Min
                ' and Max still throws and ends in the Catch.
                If Not Single.IsNaN(.AdjAirPressure) And Not Single.IsInfinity(.AdjAirPressure) Then
                    Me.numAirPressureUser.Value = CDec(.AdjAirPressure)
                End If
            End With
        Catch ex As Exception

        End Try

        ' Switches to user view whether or not the fields above were filled.
        mbAirflowSettingsUserMode = True

        Me.lblGeoHeight.Visible = False
        Me.lblAirPressure.Visible = False
        Me.lblFanLevel.Visible = False
        Me.btnSettingsAirflowUser.Visible = False

        Me.numGeoHeightUser.Visible = True
        Me.numAirPressureUser.Visible = True
        Me.cboFanLevelUser.Visible = True
        Me.btnSettingsAirflowSave.Visible = True
        Me.btnSettingsAirflowCancel.Visible = True
        Me.btnSettingsAirflowStandard.Visible = True

    End Sub

    ''' <summary>
    ''' Switches the settings of relay module iModule between device view and user view (only
    ''' module 1 has settings buttons): in user view Save, Cancel and Standard show instead of User.
    ''' The relay event check boxes stay disabled in both views.
    ''' </summary>
    Private Sub ShowSettingsRelay(ByVal iModule As Integer, ByVal bUserMode As Boolean)

        ' Only module 1 has its own settings buttons, so any other module number leaves every
        ' control unchanged.
        Select Case iModule
            Case 1
                Me.btnSettingsRelays1Save.Visible = bUserMode
                Me.btnSettingsRelays1Cancel.Visible = bUserMode
                Me.btnSettingsRelays1Standard.Visible = bUserMode
                Me.btnSettingsRelays1User.Visible = Not bUserMode
        End Select

    End Sub

#End Region

End Class
