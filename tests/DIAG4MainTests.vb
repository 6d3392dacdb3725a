Imports System.Reflection
Imports Xunit

''' <summary>001_DIAG4: frmMain and the rules it rests on (modChecksum: sum, CRC-16/CCITT-FALSE,
''' TelegramScan).</summary>
Public Class DIAG4MainTests

    Private Shared ReadOnly mChk As Type = GetType(DIAG4.frmMain).Assembly.GetType("DIAG4.modChecksum")

#Region "Helpers"

    ''' <summary>Calls a modChecksum member; ByRef arguments come back in args.</summary>
    Private Shared Function Chk(sName As String, ParamArray args() As Object) As Object
        Return mChk.GetMethod(sName, BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, args)
    End Function

    ''' <summary>A frame around the payload: short, or extended above 254 bytes; sum added.</summary>
    Private Shared Function Frame(aPayload() As Byte) As Byte()
        Dim aHead() As Byte = If(aPayload.Length > 254, New Byte() {2, 255, CByte(aPayload.Length >> 8), CByte(aPayload.Length And 255)}, New Byte() {2, CByte(aPayload.Length)})
        Dim args() As Object = {aHead.Concat(aPayload).Concat(New Byte() {0, 0}).ToArray()}
        Chk("AddChkSum", args)
        Return CType(args(0), Byte())
    End Function

    ''' <summary>TelegramScan over the parts joined; returns {result, start, end}.</summary>
    Private Shared Function Scan(ParamArray aParts()() As Byte) As Long()
        Dim args() As Object = {aParts.SelectMany(Function(a) a).ToArray(), -7L, -7L}
        Dim iResult As Integer = CInt(Chk("TelegramScan", args))
        Return New Long() {iResult, CLng(args(1)), CLng(args(2))}
    End Function

#End Region

    <Fact>
    Public Sub ChecksumAndCrc_RoundTrip()
        Dim a() As Byte = Frame(New Byte() {7, 1, 0, 0, 0, 0})
        Assert.Equal(New Byte() {2, 6, 7, 1, 0, 0, 0, 0, 0, 16}, a)
        Assert.True(CBool(Chk("TstChkSum", a)))
        a(4) = 9
        Assert.False(CBool(Chk("TstChkSum", a)))
        Assert.False(CBool(Chk("TstChkSum", New Byte() {2, 2})))
        Assert.False(CBool(Chk("TstChkSum", New Object() {Nothing})))
        ' the sum wraps at 16 bits
        Dim aLong() As Byte = Frame(Enumerable.Repeat(CByte(255), 300).ToArray())
        Assert.True(CBool(Chk("TstChkSum", aLong)))
        Assert.Equal((2 + 255 + 1 + 44 + 300 * 255) And &HFFFF, aLong(304) * 256 + aLong(305))
        ' CRC-16/CCITT-FALSE of "123456789" is &H29B1, written high byte first after a(iStart..iEnd-2)
        Dim aCrc() As Byte = New Byte() {0, 0}.Concat(Text.Encoding.ASCII.GetBytes("123456789")).Concat(New Byte() {0, 0}).ToArray()
        Dim args() As Object = {aCrc, 2, 12}
        Chk("CRCCreate", args)
        aCrc = CType(args(0), Byte())
        Assert.Equal(New Byte() {&H29, &HB1}, aCrc.Skip(11).ToArray())
        Assert.True(CBool(Chk("CRCCheck", aCrc, 2, 12)))
        aCrc(5) = 0
        Assert.False(CBool(Chk("CRCCheck", aCrc, 2, 12)))
    End Sub

    <Fact>
    Public Sub TelegramScan_FindsFrameAmongNoise()
        Dim aFrame() As Byte = Frame(New Byte() {22, 1, 2, 3})
        Assert.Equal(New Long() {0, 3, 3 + aFrame.Length - 1}, Scan(New Byte() {&H55, 2, &HAA}, aFrame, New Byte() {2, 9, 1}))
        Assert.Equal(-1, Scan(New Byte() {&H55, 2, 40, 1, 2, 3}, New Byte() {2, 5})(0))
    End Sub

    <Fact>
    Public Sub TelegramScan_EchoThenReply_GivesReply()
        Dim aEcho() As Byte = Frame(New Byte() {24, 1, 0, 0, 0, 0, &HAB, &HCD})
        Dim aReply() As Byte = Frame(New Byte() {24, 1, 4, 3, 2, 1, &H12, &H34})
        Dim aReset() As Byte = {2, 0, 0, 2}
        Dim iStart As Long = aEcho.Length
        Assert.Equal(New Long() {0, iStart, iStart + aReply.Length - 1}, Scan(aEcho, aReply, aReset))
        ' the reset carries no device: alone it is no telegram
        Assert.Equal(-1, Scan(aReset)(0))
    End Sub

    <Fact>
    Public Sub TelegramScan_ExtendedFrame()
        Dim aPayload() As Byte = Enumerable.Range(0, 269).Select(Function(i) CByte(i And 255)).ToArray()
        aPayload(0) = 6
        Dim aFrame() As Byte = Frame(aPayload)
        Assert.Equal(CByte(255), aFrame(1))
        Assert.Equal(New Long() {0, 1, aFrame.Length}, Scan(New Byte() {0}, aFrame))
    End Sub

    <Fact>
    Public Sub TelegramScan_BrokenSum_NoFrame()
        Dim aFrame() As Byte = Frame(New Byte() {17, 5, 6, 7})
        aFrame(aFrame.Length - 1) = CByte(aFrame(aFrame.Length - 1) Xor 1)
        Assert.Equal(New Long() {-1, -7, -7}, Scan(aFrame))
    End Sub

End Class
