' Builds binary command frames for the connected device from the form's inputs and raises each one
' through evMakeDataTX. Every frame starts with the same 6-byte header: the device number, the
' command byte, and the serial number high byte first. Multi-byte payload values are also written
' high byte first. The room-ident sender checks the transport times, derives one time window per
' sampling point and stores the windows in madblLocTimeMin and madblLocTimeMax, which
' LocMaxMinDiff then reads for its range check. The three localization senders start
' tmrValidateLocalizationSettings only after their frame has been raised.
Imports CommonRes.clsCommonRes
Imports System.Math
Imports System.Text

Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    Private d As Integer

    ''' <summary>
    ''' Fills a 52-byte frame (indices 0 to 51) with the header, ten window values and three
    ''' blow/fan values, and sends it only when every check passes. A failing input is coloured
    ''' yellow on the form and the method returns without raising the frame or starting the timer.
    ''' </summary>
    Private Sub SendRoomIdentSettings(ByVal bytCmd As Byte)
        Dim bytDataTX(51) As Byte
        Dim bytSerBuf() As Byte = New Byte(3) {}
        Dim arrTmp() As Byte = New Byte(1) {}
        Dim sngSamoplingAmountOf As Double
        Dim arrTransportTime(4) As Double
        Dim adblLocTimeMin(4) As Double
        Dim adblLocTimeMax(4) As Double

        bytDataTX(0) = mclsM07HTMSData.DeviceNumber
        bytDataTX(1) = bytCmd
        'Serialnummer 
        bytSerBuf = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        ' BitConverter returns bytes in machine order, so on a little-endian machine index 3 is
        ' the most significant byte; copying indices 3 down to 0 puts the serial number into bytes
        ' 2 to 5 high byte first.
        bytDataTX(2) = bytSerBuf(3)
        bytDataTX(3) = bytSerBuf(2)
        bytDataTX(4) = bytSerBuf(1)
        bytDataTX(5) = bytSerBuf(0)

        ' Prüfung LocalizingStartTimeMeasure-Einstellungen
        With mclsM07HTMSData
            ' Any exception in this block, such as a conversion overflow, is swallowed by the
            ' empty Catch, so no frame is raised and no message is shown.
            Try
                ' The count is held as a Double, so the Select Case below matches only the whole
                ' numbers 2 to 5; any other count leaves all ten window slots at zero.
                sngSamoplingAmountOf = numAirSamplingAmountOf.Value
                arrTransportTime(0) = CDbl(numTransportTimeA.Value)
                arrTransportTime(1) = CDbl(numTransportTimeB.Value)
                arrTransportTime(2) = CDbl(numTransportTimeC.Value)
                arrTransportTime(3) = CDbl(numTransportTimeD.Value)
                arrTransportTime(4) = CDbl(numTransportTimeE.Value)

                ' Anzeige der korrigierbaren Fehlerwerte
                numTransportTimeE.BackColor = SystemColors.Window
                ' All five fields are reset before the checks, so only fields that fail in this
                ' run stay yellow.
                numTransportTimeD.BackColor = SystemColors.Window
                numTransportTimeC.BackColor = SystemColors.Window
                numTransportTimeB.BackColor = SystemColors.Window
                numTransportTimeA.BackColor = SystemColors.Window
                ' Each case checks only the transport times in use and marks every one that is
                ' zero or negative before returning. Window i runs from one past the previous
                ' maximum up to (time i + time i+1) * 50. The last window ends at (3 * last -
                ' previous) * 50, which lies as far beyond last * 100 as the previous maximum lies
                ' short of it. Example with count 2, A = 10 and B = 20: min0 = 500, max0 = 1500,
                ' min1 = 1501, max1 = (60 - 10) * 50 = 2500.
                Select Case sngSamoplingAmountOf
                    Case 2
                        Dim ErrorExist As Boolean = False
                        If arrTransportTime(0) <= 0 Then
                            numTransportTimeA.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(1) <= 0 Then
                            numTransportTimeB.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        ' Returning here leaves madblLocTimeMin and madblLocTimeMax holding the
                        ' windows from the previous successful calculation.
                        If ErrorExist Then Exit Sub
                        adblLocTimeMin(0) = arrTransportTime(0) * 100 / 2
                        adblLocTimeMax(0) = (arrTransportTime(0) + arrTransportTime(1)) * 100 / 2
                        adblLocTimeMin(1) = adblLocTimeMax(0) + 1
                        adblLocTimeMax(1) = (3 * arrTransportTime(1) - arrTransportTime(0)) * 100 / 2
                        ' Slots beyond the used sampling points are sent as zero.
                        adblLocTimeMin(2) = 0
                        adblLocTimeMax(2) = 0
                        adblLocTimeMin(3) = 0
                        adblLocTimeMax(3) = 0
                        adblLocTimeMin(4) = 0
                        adblLocTimeMax(4) = 0
                    Case 3
                        Dim ErrorExist As Boolean = False
                        If arrTransportTime(0) <= 0 Then
                            numTransportTimeA.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(1) <= 0 Then
                            numTransportTimeB.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(2) <= 0 Then
                            numTransportTimeC.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If ErrorExist Then Exit Sub
                        adblLocTimeMin(0) = arrTransportTime(0) * 100 / 2
                        adblLocTimeMax(0) = (arrTransportTime(0) + arrTransportTime(1)) * 100 / 2
                        adblLocTimeMin(1) = adblLocTimeMax(0) + 1
                        adblLocTimeMax(1) = (arrTransportTime(1) + arrTransportTime(2)) * 100 / 2
                        adblLocTimeMin(2) = adblLocTimeMax(1) + 1
                        adblLocTimeMax(2) = (3 * arrTransportTime(2) - arrTransportTime(1)) * 100 / 2
                        adblLocTimeMin(3) = 0
                        adblLocTimeMax(3) = 0
                        adblLocTimeMin(4) = 0
                        adblLocTimeMax(4) = 0
                    Case 4
                        Dim ErrorExist As Boolean = False
                        If arrTransportTime(0) <= 0 Then
                            numTransportTimeA.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(1) <= 0 Then
                            numTransportTimeB.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(2) <= 0 Then
                            numTransportTimeC.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(3) <= 0 Then
                            numTransportTimeD.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If ErrorExist Then Exit Sub
                        adblLocTimeMin(0) = arrTransportTime(0) * 100 / 2
                        adblLocTimeMax(0) = (arrTransportTime(0) + arrTransportTime(1)) * 100 / 2
                        adblLocTimeMin(1) = adblLocTimeMax(0) + 1
                        adblLocTimeMax(1) = (arrTransportTime(1) + arrTransportTime(2)) * 100 / 2
                        adblLocTimeMin(2) = adblLocTimeMax(1) + 1
                        adblLocTimeMax(2) = (arrTransportTime(2) + arrTransportTime(3)) * 100 / 2
                        adblLocTimeMin(3) = adblLocTimeMax(2) + 1
                        adblLocTimeMax(3) = (3 * arrTransportTime(3) - arrTransportTime(2)) * 100 / 2
                        adblLocTimeMin(4) = 0
                        adblLocTimeMax(4) = 0
                    Case 5
                        Dim ErrorExist As Boolean = False
                        If arrTransportTime(0) <= 0 Then
                            numTransportTimeA.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(1) <= 0 Then
                            numTransportTimeB.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(2) <= 0 Then
                            numTransportTimeC.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(3) <= 0 Then
                            numTransportTimeD.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If arrTransportTime(4) <= 0 Then
                            numTransportTimeE.BackColor = Color.Yellow
                            ErrorExist = True
                        End If
                        If ErrorExist Then Exit Sub
                        adblLocTimeMin(0) = arrTransportTime(0) * 100 / 2
                        adblLocTimeMax(0) = (arrTransportTime(0) + arrTransportTime(1)) * 100 / 2
                        adblLocTimeMin(1) = adblLocTimeMax(0) + 1
                        adblLocTimeMax(1) = (arrTransportTime(1) + arrTransportTime(2)) * 100 / 2
                        adblLocTimeMin(2) = adblLocTimeMax(1) + 1
                        adblLocTimeMax(2) = (arrTransportTime(2) + arrTransportTime(3)) * 100 / 2
                        adblLocTimeMin(3) = adblLocTimeMax(2) + 1
                        adblLocTimeMax(3) = (arrTransportTime(3) + arrTransportTime(4)) * 100 / 2
                        adblLocTimeMin(4) = adblLocTimeMax(3) + 1
                        adblLocTimeMax(4) = (3 * arrTransportTime(4) - arrTransportTime(3)) * 100 / 2
                End Select
                ' The fields are assigned before the pair checks because LocMaxMinDiff reads
                ' madblLocTimeMax, not these local arrays.
                madblLocTimeMin = adblLocTimeMin
                madblLocTimeMax = adblLocTimeMax

                ' Überschneidung der Kugeln
                Dim errLocalis As Boolean = False
                ' Each neighbouring pair of used fields is checked. errLocalis is only ever set to
                ' True, so one failing pair blocks the send, and every failure is still
                ' highlighted.
                If numAirSamplingAmountOf.Value > 1 Then
                    Call LocMaxMinDiff(numTransportTimeA, numTransportTimeB, errLocalis)
                End If
                If numAirSamplingAmountOf.Value > 2 Then
                    Call LocMaxMinDiff(numTransportTimeB, numTransportTimeC, errLocalis)
                End If
                If numAirSamplingAmountOf.Value > 3 Then
                    Call LocMaxMinDiff(numTransportTimeC, numTransportTimeD, errLocalis)
                End If
                If numAirSamplingAmountOf.Value > 4 Then
                    Call LocMaxMinDiff(numTransportTimeD, numTransportTimeE, errLocalis)
                End If
                If errLocalis Then Exit Sub
                ' LocTimeMax
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMax(0)))
                bytDataTX(6) = arrTmp(1)
                bytDataTX(7) = arrTmp(0)
                ' LocTimeMin
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMin(0)))
                bytDataTX(8) = arrTmp(1)
                bytDataTX(9) = arrTmp(0)
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMax(1)))
                bytDataTX(10) = arrTmp(1)
                bytDataTX(11) = arrTmp(0)
                ' LocTimeMin
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMin(1)))
                bytDataTX(12) = arrTmp(1)
                bytDataTX(13) = arrTmp(0)
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMax(2)))
                bytDataTX(14) = arrTmp(1)
                bytDataTX(15) = arrTmp(0)
                ' LocTimeMin
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMin(2)))
                bytDataTX(16) = arrTmp(1)
                bytDataTX(17) = arrTmp(0)
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMax(3)))
                bytDataTX(18) = arrTmp(1)
                bytDataTX(19) = arrTmp(0)
                ' LocTimeMin
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMin(3)))
                bytDataTX(20) = arrTmp(1)
                bytDataTX(21) = arrTmp(0)
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMax(4)))
                bytDataTX(22) = arrTmp(1)
                bytDataTX(23) = arrTmp(0)
                ' LocTimeMin
                arrTmp = BitConverter.GetBytes(CShort(madblLocTimeMin(4)))
                bytDataTX(24) = arrTmp(1)
                bytDataTX(25) = arrTmp(0)

                'blowtime
                Dim shtData As Short
                ' When a control is hidden, the value stored in mclsM07HTMSData is sent in its
                ' place.
                If numBlowOutTime.Visible Then shtData = numBlowOutTime.Value Else shtData = .GetBlowTime
                arrTmp = BitConverter.GetBytes(shtData)
                bytDataTX(26) = arrTmp(1)
                bytDataTX(27) = arrTmp(0)
                'blowfan
                If numBlowOutFan.Visible Then shtData = numBlowOutFan.Value * 1000 Else shtData = .GetBlowFanVoltage
                arrTmp = BitConverter.GetBytes(shtData)
                bytDataTX(28) = arrTmp(1)
                bytDataTX(29) = arrTmp(0)
                'suckfan
                If numIntakeFan.Visible Then shtData = numIntakeFan.Value * 1000 Else shtData = .GetSuckFanLocVoltage
                arrTmp = BitConverter.GetBytes(shtData)
                bytDataTX(30) = arrTmp(1)
                bytDataTX(31) = arrTmp(0)

                ' Bytes 32 to 51 are never written and go out as zero.
                RaiseEvent evMakeDataTX(bytDataTX, True)
                tmrValidateLocalizationSettings.Enabled = True
            Catch exp As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Highlights objBigHole when it is not at least mintTRANSPORT_TIME_DIFF_MIN larger than
    ''' objSmallHole. It also highlights any used sampling point whose window maximum exceeds 32766.
    ''' bErr is only ever set, never cleared, so the caller's flag collects results across calls.
    ''' </summary>
    Private Sub LocMaxMinDiff(ByVal objSmallHole As System.Windows.Forms.NumericUpDown, _
                              ByRef objBigHole As System.Windows.Forms.NumericUpDown, _
                              ByRef bErr As Boolean)

        ' i.O ! ist Mindestens 2 größer
        If objSmallHole.Value + mintTRANSPORT_TIME_DIFF_MIN > objBigHole.Value Then
            ' Example: if the constant were 2, A = 10 and B = 11 would fail, because 12 > 11.
            objBigHole.BackColor = Color.Yellow
            bErr = True
        End If

        ' ist Kleiner als max Holgröße
        For x As Short = 0 To CShort(numAirSamplingAmountOf.Value - 1)
            ' Each call scans every used maximum again, so with five points an oversized window is
            ' flagged on each of the four calls. The 32766 limit keeps the following minimum,
            ' which is maximum + 1, within the range CShort accepts.
            If madblLocTimeMax(x) > 32766 Then
                If x = 0 Then numTransportTimeA.BackColor = Color.Yellow
                If x = 1 Then numTransportTimeB.BackColor = Color.Yellow
                If x = 2 Then numTransportTimeC.BackColor = Color.Yellow
                If x = 3 Then numTransportTimeD.BackColor = Color.Yellow
                If x = 4 Then numTransportTimeE.BackColor = Color.Yellow
                bErr = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sends the pre-selection time and the current fan field values, then starts the localization
    ''' validation timer.
    ''' </summary>
    Private Sub SendCommand_LocalizingStartTimeMeasure(ByVal bytCmd As Byte)
        ' The frame is 13 bytes: the shared header, three 16-bit values and a final reserve byte.
        Dim bytSerBuf() As Byte = New Byte(3) {}
        Dim bytDataTx(12) As Byte
        Dim arr() As Byte = New Byte(1) {}
        bytDataTx(0) = mclsM07HTMSData.DeviceNumber
        bytDataTx(1) = bytCmd
        bytSerBuf = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        bytDataTx(2) = bytSerBuf(3)
        bytDataTx(3) = bytSerBuf(2)
        bytDataTx(4) = bytSerBuf(1)
        bytDataTx(5) = bytSerBuf(0)

        Try
            With mclsM07HTMSData
                'Pre Selection Time
                arr = BitConverter.GetBytes(CUShort(numPreSelectionTimeMin.Value * 60 + numPreSelectionTimeSec.Value))
                bytDataTx(6) = arr(1)
                bytDataTx(7) = arr(0)
                'Blow Fan Voltage
                arr = BitConverter.GetBytes(CUShort(CUInt(numBlowOutFan.Value * 1000)))
                bytDataTx(8) = arr(1)
                bytDataTx(9) = arr(0)
                'Suck Fan Voltage
                arr = BitConverter.GetBytes(CUShort(CUInt(numIntakeFan.Value * 1000)))
                bytDataTx(10) = arr(1)
                bytDataTx(11) = arr(0)
                ' ReserveByte
                bytDataTx(12) = 255

                RaiseEvent evMakeDataTX(bytDataTx, True)
                tmrValidateLocalizationSettings.Enabled = True
            End With

        Catch exp As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same 13-byte layout as the start command but fills bytes 6 to 11 from the stored
    ''' blow time and fan voltages in mclsM07HTMSData instead of from the form, and ends with 0
    ''' where the start frame ends with 255.
    ''' </summary>
    Private Sub SendCommand_LocalizingStopTimeMeasure(ByVal bytCmd As Byte)
        Dim bytSerBuf() As Byte = New Byte(3) {}
        Dim bytDataTx(12) As Byte
        Dim arr() As Byte = New Byte(1) {}
        bytDataTx(0) = mclsM07HTMSData.DeviceNumber
        bytDataTx(1) = bytCmd
        bytSerBuf = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        bytDataTx(2) = bytSerBuf(3)
        bytDataTx(3) = bytSerBuf(2)
        bytDataTx(4) = bytSerBuf(1)
        bytDataTx(5) = bytSerBuf(0)

        Try
            With mclsM07HTMSData
                'blowtime
                arr = BitConverter.GetBytes(CUShort(CUInt(.GetBlowTime)))
                bytDataTx(6) = arr(1)
                bytDataTx(7) = arr(0)
                'blowfan
                arr = BitConverter.GetBytes(CUShort(CUInt(.GetBlowFanVoltage)))
                bytDataTx(8) = arr(1)
                bytDataTx(9) = arr(0)
                'suckfan
                arr = BitConverter.GetBytes(CUShort(CUInt(.GetSuckFanLocVoltage)))
                bytDataTx(10) = arr(1)
                bytDataTx(11) = arr(0)
                bytDataTx(12) = CByte(0)

                RaiseEvent evMakeDataTX(bytDataTx, True)
                tmrValidateLocalizationSettings.Enabled = True
            End With

        Catch exp As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends a 7-byte frame whose only payload is the entry chosen in cboIndicator; no validation
    ''' timer is started.
    ''' </summary>
    Private Sub SendCommand_IndicatorTest(ByVal bytCmd As Byte)
        Dim bytDataTx(6) As Byte
        Dim bytSerBuf() As Byte = New Byte(3) {}
        Dim arr() As Byte = New Byte(1) {}

        bytDataTx(0) = mclsM07HTMSData.DeviceNumber
        bytDataTx(1) = bytCmd
        bytSerBuf = BitConverter.GetBytes(mclsM07HTMSData.SerialNumber)
        bytDataTx(2) = bytSerBuf(3)
        bytDataTx(3) = bytSerBuf(2)
        bytDataTx(4) = bytSerBuf(1)
        bytDataTx(5) = bytSerBuf(0)

        Try
            With mclsM07HTMSData
                ' With nothing selected, SelectedIndex is -1, which cannot be converted to Byte;
                ' the resulting OverflowException is swallowed and no frame is raised.
                bytDataTx(6) = cboIndicator.SelectedIndex
                RaiseEvent evMakeDataTX(bytDataTx, True)
            End With

        Catch exp As Exception

        End Try
    End Sub
End Class
