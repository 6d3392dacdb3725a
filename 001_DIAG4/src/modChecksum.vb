''' <summary>
''' Sum, CRC and frame search of the serial telegrams. Depends on nothing else of the program, so a
''' device stand-in may link this file as it is.
''' Frames: short 02, L, payload (L bytes), S_hi, S_lo; extended (payload over 254 bytes) 02, FF,
''' L_hi, L_lo, payload, S_hi, S_lo. S is the 16-bit sum of every byte before it, high byte first.
''' CRC: CRC-16/CCITT-FALSE (polynomial &amp;H1021, initial value &amp;HFFFF, not reflected, no
''' final XOR; "123456789" gives &amp;H29B1), appended to the payload high byte first.
''' </summary>
Module modChecksum

    Private Const STX As Byte = 2
    Private Const EXTENDED_FRAME As Byte = 255

    ''' <summary>
    ''' 16-bit sum of a(iStart) to a(iEnd). An Integer holds it, so long frames cannot overflow.
    ''' </summary>
    Private Function SumOfBytes(ByVal a() As Byte, ByVal iStart As Long, ByVal iEnd As Long) As Integer
        Dim iSum As Integer = 0
        Dim i As Long
        For i = iStart To iEnd
            iSum = (iSum + a(i)) And &HFFFF
        Next
        Return iSum
    End Function

    ''' <summary>
    ''' Writes the sum of a(0) to a(UBound - 2) into the last two bytes, high byte first.
    ''' </summary>
    Friend Sub AddChkSum(ByRef a() As Byte)
        Dim iSum As Integer = SumOfBytes(a, 0, UBound(a) - 2)
        a(UBound(a) - 1) = CByte(iSum >> 8)
        a(UBound(a)) = CByte(iSum And &HFF)
    End Sub

    ''' <summary>
    ''' True when the last two bytes hold the sum of all bytes before them. False for fewer than
    ''' three bytes or on any error.
    ''' </summary>
    Friend Function TstChkSum(ByVal a() As Byte) As Boolean
        Try
            If a Is Nothing OrElse UBound(a) < 2 Then Return False
            Return SumOfBytes(a, 0, UBound(a) - 2) = CInt(a(UBound(a) - 1)) * 256 + a(UBound(a))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' CRC-16/CCITT-FALSE of a(iStart) to a(iEnd).
    ''' </summary>
    Private Function CRC16(ByVal a() As Byte, ByVal iStart As Integer, ByVal iEnd As Integer) As Integer
        Dim iCrc As Integer = &HFFFF
        Dim i As Integer
        Dim iBit As Integer
        For i = iStart To iEnd
            iCrc = iCrc Xor (CInt(a(i)) << 8)
            For iBit = 1 To 8
                If (iCrc And &H8000) <> 0 Then
                    iCrc = ((iCrc << 1) Xor &H1021) And &HFFFF
                Else
                    iCrc = (iCrc << 1) And &HFFFF
                End If
            Next
        Next
        Return iCrc
    End Function

    ''' <summary>
    ''' Writes the CRC of a(iStart) to a(iEnd - 2) into a(iEnd - 1) and a(iEnd), high byte first.
    ''' </summary>
    Friend Sub CRCCreate(ByRef a() As Byte, ByVal iStart As Integer, ByVal iEnd As Integer)
        Dim iCrc As Integer = CRC16(a, iStart, iEnd - 2)
        a(iEnd - 1) = CByte(iCrc >> 8)
        a(iEnd) = CByte(iCrc And &HFF)
    End Sub

    ''' <summary>
    ''' True when a(iEnd - 1) and a(iEnd) hold the CRC of a(iStart) to a(iEnd - 2). False on any error.
    ''' </summary>
    Friend Function CRCCheck(ByVal a() As Byte, ByVal iStart As Integer, ByVal iEnd As Integer) As Boolean
        Try
            Return CRC16(a, iStart, iEnd - 2) = CInt(a(iEnd - 1)) * 256 + a(iEnd)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks for complete frames with a correct sum in what was read. The last one found is
    ''' returned in lStart and lEnd (inclusive bounds), so that a reply that follows the echo of
    ''' the command wins; a frame with L = 0 (the reset) carries no device and is passed over.
    ''' The search goes on after the end of each frame found. Returns 0 when a frame was found,
    ''' -1 when none (lStart and lEnd unchanged).
    ''' </summary>
    Friend Function TelegramScan(ByRef buf() As Byte, ByRef lStart As Long, ByRef lEnd As Long) As Integer
        Dim iResult As Integer = -1
        Dim lIndex As Long = 0
        Dim lFrameEnd As Long
        Dim lLast As Long
        Dim lLength As Long
        Dim aFrame() As Byte
        If buf Is Nothing Then Return iResult
        lLast = UBound(buf)
        Do While lIndex + 3 <= lLast
            lFrameEnd = -1
            If buf(lIndex) = STX Then
                If buf(lIndex + 1) = EXTENDED_FRAME Then
                    lLength = CLng(buf(lIndex + 2)) * 256 + buf(lIndex + 3)
                    lFrameEnd = lIndex + 4 + lLength + 1
                Else
                    lLength = buf(lIndex + 1)
                    lFrameEnd = lIndex + 2 + lLength + 1
                End If
                If lFrameEnd <= lLast Then
                    ReDim aFrame(CInt(lFrameEnd - lIndex))
                    Array.Copy(buf, lIndex, aFrame, 0, aFrame.Length)
                    If Not TstChkSum(aFrame) Then lFrameEnd = -1
                Else
                    lFrameEnd = -1
                End If
            End If
            If lFrameEnd < 0 Then
                lIndex = lIndex + 1
            Else
                If lLength > 0 Then
                    lStart = lIndex
                    lEnd = lFrameEnd
                    iResult = 0
                End If
                lIndex = lFrameEnd + 1
            End If
        Loop
        Return iResult
    End Function

End Module
