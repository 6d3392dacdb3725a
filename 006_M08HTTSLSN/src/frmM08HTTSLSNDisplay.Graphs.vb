Partial Public Class frmM08HTTSLSNDisplay
    Inherits System.Windows.Forms.Form

    Private mbBlink As Boolean

#Region "Logger"
    Private Sub MnuLoggerShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLoggerShowToolStripMenuItem.Click
        RaiseEvent evShowLogger()
    End Sub
#End Region

#Region "Bargraphs and gauges"
    ''' <summary>
    ''' Chamber bargraph of detector 1: labels 0 % to 100 % in steps of 10.
    ''' </summary>
    Private Sub SetGraph02_Scale_0_100()
        SetGraphScale(New Label() {lblGraph02_0, lblGraph02_1, lblGraph02_2, lblGraph02_3, lblGraph02_4, lblGraph02_5, lblGraph02_6, lblGraph02_7, lblGraph02_8, lblGraph02_9, lblGraph02_10}, 10, " %")
    End Sub

    ''' <summary>
    ''' Smoke bargraph of detector 2: plain labels 0 to 10, as SetGraph01_Scale_0_10.
    ''' </summary>
    Private Sub SetGraph03_Scale_0_10()
        SetGraphScale(New Label() {lblGraph03_0, lblGraph03_1, lblGraph03_2, lblGraph03_3, lblGraph03_4, lblGraph03_5, lblGraph03_6, lblGraph03_7, lblGraph03_8, lblGraph03_9, lblGraph03_10}, 1, "")
    End Sub

    Private Sub SetGraph04_Scale_0_100()
        SetGraphScale(New Label() {lblGraph04_0, lblGraph04_1, lblGraph04_2, lblGraph04_3, lblGraph04_4, lblGraph04_5, lblGraph04_6, lblGraph04_7, lblGraph04_8, lblGraph04_9, lblGraph04_10}, 10, " %")
    End Sub

    ''' <summary>
    ''' Writes the eleven scale labels bottom to top: label n shows n * iStep and the unit.
    ''' </summary>
    Private Sub SetGraphScale(ByVal aLabels() As Label, ByVal iStep As Integer, ByVal sUnit As String)
        For iLoop As Integer = 0 To 10
            aLabels(iLoop).Text = CStr(iLoop * iStep) & sUnit
        Next
    End Sub

    ''' <summary>
    ''' Draws the eleven marks left of a bargraph and moves each scale label to its mark (only
    ''' while the picture box has a FixedSingle border).
    ''' </summary>
    Private Sub PaintGraphScale(ByVal fraGraph As Panel, ByVal picGraph As PictureBox, ByVal aLabels() As Label)
        With picGraph
            If .BorderStyle = BorderStyle.FixedSingle Then
                Dim dblPix As Double = (.Height - 2) / 100
                Dim iYbase As Integer = .Top + .Height - 1
                Dim iYpos As Integer
                Using myPen As New Pen(Color.Black), myGraphics As Graphics = fraGraph.CreateGraphics()
                    For iLoop As Integer = 0 To 10 ' 0% to 100%
                        iYpos = CInt(iYbase - dblPix * iLoop * 10)
                        If iLoop = 10 Then iYpos = iYpos - 1
                        myGraphics.DrawLine(myPen, .Left - 8, iYpos, .Left, iYpos)
                        ' label position = mark position - 7
                        aLabels(iLoop).Top = iYpos - 7
                    Next
                End Using
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws a mark every 5 % left of a gauge and the 20, 50 and 80 % marks with their labels
    ''' right of it.
    ''' </summary>
    Private Sub PaintGaugeScale(ByVal fraGauge As Panel, ByVal picGauge As PictureBox, ByVal aLabels() As Label)
        With picGauge
            If .BorderStyle = BorderStyle.FixedSingle Then
                Dim dblPix As Double = (.Height - 2) / 100
                Dim iYbase As Integer = .Top + .Height - 1
                Dim iYpos As Integer
                Dim aPercent() As Integer = {20, 50, 80}
                Using myPen As New Pen(Color.Black), myGraphics As Graphics = fraGauge.CreateGraphics()
                    For iLoop As Integer = 0 To 20 ' 0% to 100% in steps of 5%
                        iYpos = CInt(iYbase - dblPix * iLoop * 5)
                        If iLoop = 20 Then iYpos = iYpos - 1
                        myGraphics.DrawLine(myPen, .Left - 8, iYpos, .Left, iYpos)
                    Next
                    For iLoop As Integer = 0 To 2
                        iYpos = CInt(iYbase - dblPix * aPercent(iLoop))
                        aLabels(iLoop).Top = iYpos - 7
                        myGraphics.DrawLine(myPen, .Left + .Width, iYpos, .Left + .Width + 8, iYpos)
                    Next
                End Using
            End If
        End With
    End Sub

    Private Sub fraGraph01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph01.Paint
        PaintGraphScale(fraGraph01, picGraph01, New Label() {lblGraph01_0, lblGraph01_1, lblGraph01_2, lblGraph01_3, lblGraph01_4, lblGraph01_5, lblGraph01_6, lblGraph01_7, lblGraph01_8, lblGraph01_9, lblGraph01_10})
    End Sub

    Private Sub fraGraph02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph02.Paint
        PaintGraphScale(fraGraph02, picGraph02, New Label() {lblGraph02_0, lblGraph02_1, lblGraph02_2, lblGraph02_3, lblGraph02_4, lblGraph02_5, lblGraph02_6, lblGraph02_7, lblGraph02_8, lblGraph02_9, lblGraph02_10})
    End Sub

    Private Sub fraGraph03_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph03.Paint
        PaintGraphScale(fraGraph03, picGraph03, New Label() {lblGraph03_0, lblGraph03_1, lblGraph03_2, lblGraph03_3, lblGraph03_4, lblGraph03_5, lblGraph03_6, lblGraph03_7, lblGraph03_8, lblGraph03_9, lblGraph03_10})
    End Sub

    Private Sub fraGraph04_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGraph04.Paint
        PaintGraphScale(fraGraph04, picGraph04, New Label() {lblGraph04_0, lblGraph04_1, lblGraph04_2, lblGraph04_3, lblGraph04_4, lblGraph04_5, lblGraph04_6, lblGraph04_7, lblGraph04_8, lblGraph04_9, lblGraph04_10})
    End Sub

    Private Sub fraGauge01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGauge01.Paint
        PaintGaugeScale(fraGauge01, picGauge01, New Label() {lblGauge01_0, lblGauge01_1, lblGauge01_2})
    End Sub

    Private Sub fraGauge02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fraGauge02.Paint
        PaintGaugeScale(fraGauge02, picGauge02, New Label() {lblGauge02_0, lblGauge02_1, lblGauge02_2})
    End Sub

    Private Sub picGraph02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph02.Paint
        mclsGraph02.BargraphPaint(e, picGraph02, mclsGraph02.BargraphPercentValue)
    End Sub

    Private Sub picGraph03_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph03.Paint
        mclsGraph03.BargraphPaint(e, picGraph03, mclsGraph03.BargraphPercentValue)
    End Sub

    Private Sub picGraph04_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph04.Paint
        mclsGraph04.BargraphPaint(e, picGraph04, mclsGraph04.BargraphPercentValue)
    End Sub

    Private Sub picGauge01_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGauge01.Paint
        ' A NaN airflow is drawn as 0.
        If Not Single.IsNaN(mclsM08HTTSLSNData.AirflowValue(0)) Then
            mclsGauge01.GaugePaint(e, picGauge01, CInt(mclsM08HTTSLSNData.AirflowValue(0)))
        Else
            mclsGauge01.GaugePaint(e, picGauge01, 0)
        End If
    End Sub

    Private Sub picGauge02_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGauge02.Paint
        If Not Single.IsNaN(mclsM08HTTSLSNData.AirflowValue(1)) Then
            mclsGauge02.GaugePaint(e, picGauge02, CInt(mclsM08HTTSLSNData.AirflowValue(1)))
        Else
            mclsGauge02.GaugePaint(e, picGauge02, 0)
        End If
    End Sub

    ''' <summary>
    ''' Places an alarm level frame at dblAlarmLevel on the bargraph scale dblBargraphMin to
    ''' dblBargraphMax. Returns False without touching the frame when the level lies outside.
    ''' Geometry is taken from picGraph01; picGraph03 of detector 2 has the same. Visibility is left
    ''' to ShowDeviceData, which hides the pre and info marks per device before placing them.
    ''' </summary>
    Private Function SetAlarmLevelPosition(ByRef objFrame As Panel, _
                                        ByVal dblAlarmLevel As Double, _
                                        ByVal dblBargraphMin As Double, _
                                        ByVal dblBargraphMax As Double) As Boolean
        Dim dblPix As Double
        Dim iYbase As Integer
        Dim dblOnePercent As Double
        Dim dblAbsolutePos As Double

        If dblAlarmLevel < dblBargraphMin Or dblAlarmLevel > dblBargraphMax Then
            Return False
        Else
            Try
                ' 100% of graph are picGraph01.Height - 2 lines
                iYbase = picGraph01.Top + picGraph01.Height - 1
                dblPix = (picGraph01.Height - 2) / 100
                dblOnePercent = (dblBargraphMax - dblBargraphMin) / 100
                If dblOnePercent = 0 Then Return False
                dblAbsolutePos = dblPix * (dblAlarmLevel - dblBargraphMin) / dblOnePercent

                If dblAlarmLevel = dblBargraphMax Then
                    ' place line inside of bargraph
                    objFrame.Top = CInt(iYbase - picAlarmLevelLine01.Top - dblAbsolutePos - 1)
                Else
                    ' otherwise place line one pixel above bargraph
                    objFrame.Top = CInt(iYbase - picAlarmLevelLine01.Top - dblAbsolutePos)
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End If
    End Function
#End Region

#Region "LEDs and timers"
    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub

    ''' <summary>
    ''' Lights the RX LED green (valid telegram) until the next tmrLED_RX tick.
    ''' </summary>
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Lights the RX LED yellow (invalid telegram) until the next tmrLED_RX tick.
    ''' </summary>
    Private Sub Led_RX_Online()
        picLED_RX.BackColor = Color.Yellow
        tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Every LED whose state is LED_BLINK toggles between its colour and white each tick.
    ''' </summary>
    Private Sub tmrBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBlink.Tick
        Dim iBlink As Integer = clsM08HTTSLSN.LedState.LED_BLINK
        mbBlink = Not mbBlink

        With mclsM08HTTSLSNData
            If .LEDPower = iBlink Then
                picLEDPower01.BackColor = IIf(mbBlink, Color.Lime, Color.White)
                picLEDPower02.BackColor = picLEDPower01.BackColor
            End If
            If .LEDFault = iBlink Then
                picLEDFault01.BackColor = IIf(mbBlink, Color.Yellow, Color.White)
                picLEDFault02.BackColor = picLEDFault01.BackColor
            End If
            If .LEDMainAlarm(0) = iBlink Then picLEDAlarmLevel01.BackColor = IIf(mbBlink, Color.Red, Color.White)
            If .LEDPreAlarm(0) = iBlink Then picLEDAlarmPreLevel01.BackColor = IIf(mbBlink, Color.Red, Color.White)
            If .LEDInfoAlarm(0) = iBlink Then picLEDAlarmInfoLevel01.BackColor = IIf(mbBlink, Color.Red, Color.White)
            If .LEDMainAlarm(1) = iBlink Then picLEDAlarmLevel02.BackColor = IIf(mbBlink, Color.Red, Color.White)
            If .LEDPreAlarm(1) = iBlink Then picLEDAlarmPreLevel02.BackColor = IIf(mbBlink, Color.Red, Color.White)
            If .LEDInfoAlarm(1) = iBlink Then picLEDAlarmInfoLevel02.BackColor = IIf(mbBlink, Color.Red, Color.White)
        End With
    End Sub
#End Region

#Region "Device commands"
    ''' <summary>
    ''' Reset alarm of either detector: the device number, then command 1 (no CRC).
    ''' </summary>
    Private Sub btnResetAlarm01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAlarm01.Click, btnResetAlarm02.Click
        Dim obytTX(1) As Byte

        obytTX(0) = mclsM08HTTSLSNData.DeviceNumber
        obytTX(1) = 1
        RaiseEvent evMakeDataTX(obytTX, False)
    End Sub

    ''' <summary>
    ''' Reset messages: the device number, then command 2 (no CRC).
    ''' </summary>
    Private Sub btnMessagesReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessagesReset.Click
        Dim obytTX(1) As Byte

        obytTX(0) = mclsM08HTTSLSNData.DeviceNumber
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

#Region "Files"
    ''' <summary>
    ''' Raises evSaveDiag3File with the last telegram. bAutoSave False: preset name DeviceSaveName
    ''' and the host's save dialog. True: no dialog, one file per device, serial number and day
    ''' (a later autosave of the same day replaces it).
    ''' </summary>
    Private Sub SaveData(ByVal bAutoSave As Boolean)
        Dim sFileName As String

        With mclsM08HTTSLSNData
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
#End Region

End Class
