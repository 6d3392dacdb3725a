' Device stand-in (not part of the program). It stands in for the fire-detection device at the far end
' of the serial line: DIAG4 opens COM1, a socat pty pair joins COM1 to the pty this program opens.
'   mono DeviceStub.exe <pty path> <payload file>
' It frames what it sends as DIAG4 frames it (modChecksum.vb, linked from 001_DIAG4), finds the
' telegrams in what it reads (a burst ends after 50 ms of quiet) and prints each one in hex.
' - A payload file with "status" lines plays a device that is not polled: it sends the status
'   payloads, one after the other, about once a second.
' - A payload file with "reply" lines plays a polled device (7, 14, 24): a request "dev, n, serial"
'   naming its serial or 0 is answered with reply n (the CRC appended as MakeDataTX does); a write
'   command (&H80 and above) naming its serial is acknowledged with the six header bytes and the
'   settings it carries go into the later replies where the decoders read them.
' Payload file (text): "#" starts a comment; entries (hex bytes, "xx*n" repeats a byte n times, a
' line that starts with a byte continues the entry before):
'   status <bytes>       a status payload, device number first, no CRC
'   reply <n> <bytes>    the payload answering command n: device, n, serial(4), data; no CRC. The
'                        serial of reply 1 is the device's serial and is put into every reply.
'   echo                 sends each received telegram back before answering (DIAG4's echo filter)
'   noise <bytes>        puts these stray bytes in front of each telegram sent
Imports System.IO
Imports System.Threading

Module DeviceStub

    Private mIn As FileStream
    Private mOut As FileStream
    Private ReadOnly mLock As New Object
    Private ReadOnly mRx As New List(Of Byte)
    Private mLastRx As DateTime
    Private mClosed As Boolean

    Private mDevice As Byte
    Private ReadOnly mStatus As New List(Of Byte())
    Private ReadOnly mReplies As New Dictionary(Of Integer, Byte())
    Private ReadOnly mSerial(3) As Byte
    Private mEcho As Boolean
    Private mNoise() As Byte = {}

    ' Written settings: command, reply, index in the command, index in the reply, byte count (payload
    ' indexes). 7/14 from SendDeviceSettings, SendAirflowSettings, SendRoomIdentSettings to the
    ' clsM07HTMSData reply 4 and 7 offsets; 24 from frmTMuS SendDeviceSettings, SendAirflowSettings
    ' to the clsTMuSData mudtCMD04 fields.
    Private ReadOnly maWrites7(,) As Integer = {{&H81, 4, 6, 6, 27}, {&H83, 4, 6, 6, 2}, {&H83, 4, 8, 15, 2},
        {&H83, 4, 10, 17, 2}, {&H86, 7, 6, 6, 26}}
    Private ReadOnly maWrites24(,) As Integer = {{&H83, 4, 6, 36, 2}, {&H83, 4, 8, 70, 1}, {&H83, 4, 9, 73, 1},
        {&H83, 4, 10, 76, 1}, {&H83, 4, 11, 79, 2}, {&H83, 4, 13, 85, 1}, {&H83, 4, 14, 88, 1},
        {&H84, 4, 6, 89, 2}, {&H84, 4, 8, 95, 4}, {&H84, 4, 12, 103, 1}}

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: mono DeviceStub.exe <pty path> <payload file>")
            Return 2
        End If
        Try
            LoadPayloads(args(1))
        Catch ex As Exception
            Console.Error.WriteLine(args(1) & ": " & ex.Message)
            Return 2
        End Try
        Try
            mIn = New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            mOut = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Catch ex As Exception
            Console.Error.WriteLine(args(0) & ": " & ex.Message)
            Return 2
        End Try
        Dim oReader As New Thread(AddressOf ReadLoop) With {.IsBackground = True}
        oReader.Start()
        Log(String.Format("device {0} on {1}, {2}", mDevice, args(0),
            If(mReplies.Count > 0, "polled, serial " & HexText(mSerial, 0, 4), mStatus.Count & " status payload(s)")))

        Dim dtNextStatus As DateTime = DateTime.Now
        Dim iSent As Integer = 0
        Do Until mClosed
            Thread.Sleep(10)
            Dim aChunk() As Byte = Nothing
            SyncLock mLock
                If mRx.Count > 0 AndAlso (DateTime.Now - mLastRx).TotalMilliseconds >= 50 Then
                    aChunk = mRx.ToArray()
                    mRx.Clear()
                End If
            End SyncLock
            If aChunk IsNot Nothing Then HandleChunk(aChunk)
            If mStatus.Count > 0 AndAlso DateTime.Now >= dtNextStatus Then
                ' Only the first round is printed.
                Send(mStatus(iSent Mod mStatus.Count), If(iSent < mStatus.Count, "TX status " & (iSent + 1) & ", then once a second", Nothing))
                iSent += 1
                If iSent >= 2 * mStatus.Count Then iSent -= mStatus.Count
                dtNextStatus = DateTime.Now.AddMilliseconds(1000)
            End If
        Loop
        Log("line closed")
        Return 0
    End Function

    Private Sub ReadLoop()
        Dim aBuf(4095) As Byte
        Dim n As Integer
        Try
            Do
                n = mIn.Read(aBuf, 0, aBuf.Length)
                If n <= 0 Then Exit Do
                SyncLock mLock
                    For i As Integer = 0 To n - 1
                        mRx.Add(aBuf(i))
                    Next
                    mLastRx = DateTime.Now
                End SyncLock
            Loop
        Catch ex As Exception
        End Try
        mClosed = True
    End Sub

#Region "Payload file"

    Private Sub LoadPayloads(ByVal sFile As String)
        Dim lstStatus As New List(Of List(Of Byte))
        Dim dicReplies As New Dictionary(Of Integer, List(Of Byte))
        Dim lstNoise As New List(Of Byte)
        Dim lstEntry As List(Of Byte) = Nothing
        Dim asLines() As String = File.ReadAllLines(sFile)
        For iLine As Integer = 0 To asLines.Length - 1
            Dim asTok() As String = asLines(iLine).Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If asTok.Length = 0 Then Continue For
            Try
                Select Case asTok(0).ToLower()
                    Case "status"
                        lstEntry = New List(Of Byte)
                        lstStatus.Add(lstEntry)
                        AddBytes(lstEntry, asTok, 1)
                    Case "reply"
                        lstEntry = New List(Of Byte)
                        dicReplies(CInt(asTok(1))) = lstEntry
                        AddBytes(lstEntry, asTok, 2)
                    Case "echo"
                        mEcho = True
                    Case "noise"
                        lstEntry = lstNoise
                        AddBytes(lstEntry, asTok, 1)
                    Case Else
                        If lstEntry Is Nothing Then Throw New InvalidDataException("bytes before any entry")
                        AddBytes(lstEntry, asTok, 0)
                End Select
            Catch ex As Exception
                Throw New InvalidDataException("line " & (iLine + 1) & ": " & ex.Message)
            End Try
        Next
        mNoise = lstNoise.ToArray()
        If (lstStatus.Count > 0) = (dicReplies.Count > 0) Then Throw New InvalidDataException("needs either status or reply entries")
        For Each lst As List(Of Byte) In lstStatus
            If lst.Count = 0 Then Throw New InvalidDataException("empty status entry")
            mDevice = lst(0)
            mStatus.Add(lst.ToArray())
        Next
        If dicReplies.Count > 0 Then
            If Not dicReplies.ContainsKey(1) OrElse dicReplies(1).Count < 6 Then Throw New InvalidDataException("reply 1 (device, 1, serial) missing")
            mDevice = dicReplies(1)(0)
            dicReplies(1).CopyTo(2, mSerial, 0, 4)
            For Each kv As KeyValuePair(Of Integer, List(Of Byte)) In dicReplies
                If kv.Value.Count < 6 Then Throw New InvalidDataException("reply " & kv.Key & " shorter than its header")
                Dim a() As Byte = kv.Value.ToArray()
                a(0) = mDevice
                a(1) = CByte(kv.Key)
                Array.Copy(mSerial, 0, a, 2, 4)
                mReplies(kv.Key) = a
            Next
        End If
        For Each a() As Byte In mStatus
            CheckSize(a, 0)
        Next
        For Each kv As KeyValuePair(Of Integer, Byte()) In mReplies
            CheckSize(kv.Value, kv.Key)
        Next
    End Sub

    ' Bytes as hex, "xx*n" for n times xx.
    Private Sub AddBytes(ByVal lst As List(Of Byte), ByVal asTok() As String, ByVal iFirst As Integer)
        For i As Integer = iFirst To asTok.Length - 1
            Dim asPart() As String = asTok(i).Split("*"c)
            Dim iCount As Integer = If(asPart.Length > 1, CInt(asPart(1)), 1)
            For j As Integer = 1 To iCount
                lst.Add(Convert.ToByte(asPart(0), 16))
            Next
        Next
    End Sub

    ' Warns when a payload has another size than DIAG4 takes for its device (the sizes frmMain.RcvDataShow checks).
    Private Sub CheckSize(ByVal a() As Byte, ByVal n As Integer)
        Dim iWant As Integer = 0
        Select Case a(0)
            Case 1, 26 : iWant = 48
            Case 5, 6 : iWant = 269
            Case 12, 16, 29 : iWant = 273
            Case 8, 9, 20, 21, 28 : iWant = 291
            Case 17, 18 : iWant = 79
            Case 22 : iWant = 74
            Case 7, 14 : If n >= 1 And n <= 8 Then iWant = {6, 373, 47, 53, 77, 56, 52, 71}(n - 1)
            Case 24 : If n >= 1 And n <= 8 Then iWant = {6, 35, 0, 180, 45, 0, 66, 98}(n - 1)
        End Select
        If iWant > 0 And a.Length <> iWant Then
            Log(String.Format("warning: {0} of device {1} has {2} bytes, DIAG4 takes {3}",
                If(n > 0, "reply " & n, "status"), a(0), a.Length, iWant))
        End If
    End Sub

#End Region

#Region "Receive"

    ' Splits a burst into the frames with a correct sum and the stray bytes between them.
    Private Sub HandleChunk(ByVal a() As Byte)
        Dim i As Integer = 0
        Dim iStray As Integer = 0
        Do While i < a.Length
            Dim n As Integer = FrameLength(a, i)
            If n = 0 Then
                i += 1
            Else
                If i > iStray Then Log("RX stray " & HexText(a, iStray, i - iStray))
                Dim aFrame(n - 1) As Byte
                Array.Copy(a, i, aFrame, 0, n)
                HandleTelegram(aFrame)
                i += n
                iStray = i
            End If
        Loop
        If a.Length > iStray Then Log("RX stray " & HexText(a, iStray, a.Length - iStray))
    End Sub

    ' Length of the frame starting at a(i) when it is complete and its sum is right, else 0.
    Private Function FrameLength(ByVal a() As Byte, ByVal i As Integer) As Integer
        If a(i) <> 2 OrElse i + 3 >= a.Length Then Return 0
        Dim n As Integer
        If a(i + 1) = 255 Then
            n = 4 + CInt(a(i + 2)) * 256 + a(i + 3) + 2
        Else
            n = 2 + a(i + 1) + 2
        End If
        If i + n > a.Length Then Return 0
        Dim aFrame(n - 1) As Byte
        Array.Copy(a, i, aFrame, 0, n)
        Return If(TstChkSum(aFrame), n, 0)
    End Function

    Private Sub HandleTelegram(ByVal aFrame() As Byte)
        Dim iHead As Integer = If(aFrame(1) = 255, 4, 2)
        Dim p(aFrame.Length - iHead - 3) As Byte
        Array.Copy(aFrame, iHead, p, 0, p.Length)
        Dim aAnswer() As Byte = Nothing
        Dim sNote As String
        If p.Length = 0 Then
            sNote = "reset"
        ElseIf mReplies.Count = 0 Then
            sNote = "device " & p(0)
        Else
            sNote = Answer(p, aAnswer)
        End If
        Log("RX " & HexText(aFrame, 0, aFrame.Length) & "   " & sNote)
        If mEcho Then Write(aFrame)
        If aAnswer IsNot Nothing Then Send(aAnswer, "TX " & HexText(aAnswer, 0, Math.Min(aAnswer.Length, 8)) & If(aAnswer.Length > 8, " ... (" & aAnswer.Length & " bytes + CRC)", " + CRC"))
    End Sub

    ' A request to the polled device: payload "dev, cmd, serial(4), data, CRC(2)".
    Private Function Answer(ByVal p() As Byte, ByRef aAnswer() As Byte) As String
        If p.Length < 8 Then Return "device " & p(0) & ", too short for a request"
        Dim sCrc As String = If(CRCCheck(p, 0, p.Length - 1), "", ", CRC wrong")
        If p(0) <> mDevice Then Return "device " & p(0) & ", not this one" & sCrc
        Dim bMine As Boolean = True
        Dim bZero As Boolean = True
        For i As Integer = 0 To 3
            If p(2 + i) <> mSerial(i) Then bMine = False
            If p(2 + i) <> 0 Then bZero = False
        Next
        Dim iCmd As Integer = p(1)
        Dim sHead As String = "command &H" & Hex(iCmd) & sCrc
        If Not bMine And Not bZero Then Return sHead & ", other serial: not answered"
        If iCmd < &H80 Then
            If Not mReplies.ContainsKey(iCmd) Then Return sHead & ", no reply " & iCmd & " in the payload file"
            aAnswer = mReplies(iCmd)
            Return sHead
        End If
        If Not bMine Then Return sHead & ", write without this serial: not answered"
        Dim sWritten As String = ApplyWrite(p, iCmd)
        aAnswer = New Byte(5) {}
        Array.Copy(p, aAnswer, 6)
        Return sHead & ", acknowledged" & sWritten
    End Function

    ' Puts the settings of a write command into the replies that show them.
    Private Function ApplyWrite(ByVal p() As Byte, ByVal iCmd As Integer) As String
        Dim aMap(,) As Integer = If(mDevice = 24, maWrites24, maWrites7)
        Dim sWritten As String = ""
        For k As Integer = 0 To aMap.GetUpperBound(0)
            If aMap(k, 0) <> iCmd OrElse Not mReplies.ContainsKey(aMap(k, 1)) Then Continue For
            Dim aReply() As Byte = mReplies(aMap(k, 1))
            If aMap(k, 2) + aMap(k, 4) > p.Length - 2 OrElse aMap(k, 3) + aMap(k, 4) > aReply.Length Then Continue For
            Array.Copy(p, aMap(k, 2), aReply, aMap(k, 3), aMap(k, 4))
            sWritten &= String.Format(" {0}->reply {1}[{2}]", aMap(k, 2), aMap(k, 1), aMap(k, 3))
        Next
        ' 7/14 &H87 single-hole learning: byte 12 = 255 starts, 0 stops; reply 6 shows it in
        ' LocalizationInProgress (payload 34 bit 0) and LOC_GetLearningIsOn (payload 35 bit 1).
        If mDevice <> 24 And iCmd = &H87 And p.Length > 14 AndAlso mReplies.ContainsKey(6) AndAlso mReplies(6).Length > 35 Then
            Dim a6() As Byte = mReplies(6)
            If p(12) = 255 Then
                a6(34) = a6(34) Or CByte(1) : a6(35) = a6(35) Or CByte(2)
            Else
                a6(34) = a6(34) And CByte(254) : a6(35) = a6(35) And CByte(253)
            End If
            sWritten &= " learning " & If(p(12) = 255, "on", "off")
        End If
        Return If(sWritten = "", "", ":" & sWritten)
    End Function

#End Region

#Region "Send"

    ' Frames a payload as frmMain.MakeDataTX does: CRC for a polled device, short or extended
    ' header, sum.
    Private Sub Send(ByVal p() As Byte, ByVal sNote As String)
        Dim a() As Byte = p
        If mReplies.Count > 0 Then
            ReDim Preserve a(p.Length + 1)
            CRCCreate(a, 0, UBound(a))
        End If
        Dim iHead As Integer = If(a.Length > 254, 4, 2)
        Dim aFrame(a.Length + iHead + 1) As Byte
        aFrame(0) = 2
        If iHead = 4 Then
            aFrame(1) = 255
            aFrame(2) = CByte(a.Length >> 8)
            aFrame(3) = CByte(a.Length And 255)
        Else
            aFrame(1) = CByte(a.Length)
        End If
        Array.Copy(a, 0, aFrame, iHead, a.Length)
        AddChkSum(aFrame)
        If sNote IsNot Nothing Then Log(sNote & " (" & aFrame.Length & "-byte frame)")
        Dim aOut(mNoise.Length + aFrame.Length - 1) As Byte
        mNoise.CopyTo(aOut, 0)
        aFrame.CopyTo(aOut, mNoise.Length)
        Write(aOut)
    End Sub

    Private Sub Write(ByVal a() As Byte)
        Try
            mOut.Write(a, 0, a.Length)
            mOut.Flush()
        Catch ex As Exception
            mClosed = True
        End Try
    End Sub

#End Region

    Private Function HexText(ByVal a() As Byte, ByVal iStart As Integer, ByVal iCount As Integer) As String
        Return BitConverter.ToString(a, iStart, iCount).Replace("-", " ")
    End Function

    Private Sub Log(ByVal s As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & s)
    End Sub

End Module
