Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports M07HTMS
Imports Xunit

''' <summary>
''' 005_M07HTMS through clsM07HTMSMain as frmMain drives it: the test answers each evMakeDataTX
''' request with a stamped reply (as clsM07HTMSData reads it: short frame, subcommand 2 extended, data from index 8
''' / 10, CRC bytes left 0 as the display does not check them, PC time stamp and 16-bit sum).
''' </summary>
Public Class M07HTMSTests
    Implements IDisposable

    ''' <summary>
    ''' Reflection flags for Invoke, reaching both private and public instance methods.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' &amp;H1020304 is 16909060 in decimal; Reply writes it high byte first as 1, 2, 3, 4, which
    ''' is the tail of every expected request.
    ''' </summary>
    Private Const SER As UInteger = &H1020304UI
    ''' <summary>
    ''' Upper array bound of reply n, with index 0 unused; reply 1 is 19 bytes long. The sizes must
    ''' match the decoder exactly, or it returns -5.
    ''' </summary>
    Private Shared ReadOnly UB() As Integer = {0, 18, 387, 59, 65, 89, 68, 64, 83}
    Private ReadOnly mMain As New clsM07HTMSMain
    Private ReadOnly mForm As Form
    ''' <summary>
    ''' TX entries hold the command bytes and the CRC flag; Save entries hold the file bytes, the
    ''' name and the manual flag.
    ''' </summary>
    Private ReadOnly mLog As New List(Of KeyValuePair(Of String, Object()))
    ''' <summary>Per subcommand, extra bytes a test writes into the next replies (index, value).</summary>
    Private ReadOnly mData As New Dictionary(Of Integer, Dictionary(Of Integer, Byte))

    Public Sub New()
        AddHandler mMain.evMakeDataTX, Sub(s, e) mLog.Add(New KeyValuePair(Of String, Object())("TX", {e.ByteArray, e.BooleanValue}))
        AddHandler mMain.evSaveDiag3File, Sub(s, e) mLog.Add(New KeyValuePair(Of String, Object())("Save", {e.ByteArray, e.StringValue, e.BooleanValue}))
        mMain.DisplayShow()
        ' An empty DataSet is enough for ParamIn here.
        mMain.ParamIn(New DataSet)
        mForm = CType(Member(mMain, "mDisplay"), Form)
        ' limits (reply 2) and settings (reply 4) the user fields need
        SetData(2, 194, 1, 244, 78, 32) : SetData(2, 146, 0, 10, 3, 132) : SetData(2, 164, 23, 112, 46, 224)
        SetData(2, 226, 10, 50) : SetData(2, 232, 0, 60)
        SetData(4, 8, 35, 40) : SetData(4, 14, 20, 0, 100) : SetData(4, 19, 3, 245, 7, 208, 10) : SetData(4, 25, 60)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not mForm.IsDisposed Then mMain.DisplayClose()
    End Sub

#Region "Helpers"

    Private Shared Function Invoke(o As Object, sMethod As String, ParamArray a() As Object) As Object
        ' Looks the method up by name alone, so private handlers such as OnClick and the _Tick
        ' methods can be called directly.
        Return o.GetType().GetMethod(sMethod, BF).Invoke(o, a)
    End Function

    Private Function C(sName As String) As Control
        Return CType(Member(mForm, sName), Control)
    End Function

    Private Sub Click(sName As String)
        Invoke(Member(mForm, sName), "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Tick(sTimer As String)
        ' Calls the form's tick handler directly with no sender, so it runs regardless of whether
        ' the timer is enabled.
        Invoke(mForm, sTimer & "_Tick", Nothing, EventArgs.Empty)
    End Sub

    Private Sub SetData(n As Integer, iIndex As Integer, ParamArray ab() As Byte)
        If Not mData.ContainsKey(n) Then mData(n) = New Dictionary(Of Integer, Byte)
        For i As Integer = 0 To ab.Length - 1
            ' A later write to the same index replaces the earlier one.
            mData(n)(iIndex + i) = ab(i)
        Next
    End Sub

    ''' <summary>Stamped reply n of device dev with the given serial and a given size.</summary>
    Private Function Reply(n As Integer, Optional uSerial As UInteger = SER, Optional bDev As Byte = 7, Optional iUBound As Integer = -1) As Byte()
        ' iUBound lets the decoder test build replies one byte too long or too short.
        Dim iUB As Integer = If(iUBound < 0, UB(n), iUBound)
        Dim a(iUB) As Byte
        ' Reply 2 is an extended frame with the device number at index 4; all other replies are
        ' short frames with it at index 2.
        Dim p As Integer = If(n = 2, 4, 2)
        ' iWire leaves out the 7 stamp bytes. For reply 1 that is 19-7 = 12, so byte 1 becomes 8;
        ' for reply 2 it is 388-7 = 381, and the 16-bit length 375 is written as 1 and 119.
        Dim iWire As Integer = iUB + 1 - 7
        a(0) = 2
        If p = 4 Then
            a(1) = &HFF : a(2) = CByte((iWire - 6) \ 256) : a(3) = CByte((iWire - 6) Mod 256)
        Else
            a(1) = CByte(iWire - 4)
        End If
        a(p) = bDev : a(p + 1) = CByte(n)
        For i As Integer = 0 To 3
            ' The serial follows the subcommand, high byte first.
            a(p + 2 + i) = CByte((uSerial >> (24 - 8 * i)) And &HFF)
        Next
        ' Test data is written after the header, so it lands inside the frame before the stamp and
        ' the sum are added.
        If mData.ContainsKey(n) Then
            For Each kv In mData(n)
                a(kv.Key) = kv.Value
            Next
        End If
        Dim abStamp() As Byte = {20, 25, 6, 15, 10, 20, 30}
        Array.Copy(abStamp, 0, a, iUB - 8, 7)
        Dim iSum As Integer = 0
        ' The 16-bit sum covers everything before the two sum bytes, and is stored high byte
        ' first.
        For i As Integer = 0 To iUB - 2
            iSum += a(i)
        Next
        a(iUB - 1) = CByte((iSum >> 8) And &HFF) : a(iUB) = CByte(iSum And &HFF)
        Return a
    End Function

    Private Sub Feed(a() As Byte, Optional sFile As String = "")
        ' An empty file name marks live data; a file name marks a replay, which is never
        ' autosaved.
        mMain.DataIn(a, {sFile, "0", "0", "1", "0", "1", "0"}, True)
    End Sub

    Private Function LastTX() As Byte()
        ' Takes the newest TX entry and throws if none has been sent yet.
        Return CType(mLog.Last(Function(x) x.Key = "TX").Value(0), Byte())
    End Function

    ''' <summary>Answers the last request with its reply until reply 8 has been answered.</summary>
    Private Sub PollRound()
        ' Reply 1 starts the chain; afterwards each reply answers whatever subcommand the display
        ' last requested, until reply 8 has been answered.
        Feed(Reply(1))
        Do
            Dim n As Integer = LastTX()(1)
            Feed(Reply(n))
            If n = 8 Then Exit Do
        Loop
    End Sub

    ''' <summary>Clicks sButton and answers the next poll; returns the user command sent.</summary>
    Private Function UserCommand(sButton As String) As Byte()
        Click(sButton)
        ' A clicked command is only sent once the next reply arrives, so Nothing is returned when
        ' that reply raises no new event.
        Dim iCount As Integer = mLog.Count
        Feed(Reply(2))
        Return If(mLog.Count > iCount, LastTX(), Nothing)
    End Function

#End Region

    <Fact>
    Public Sub PollChain_RequestsOneToEight_ShowsDataAndAutosaves()
        ' Bytes 0, 12, 3, 4 are shown as "0012.03.004".
        SetData(3, 8, 0, 12, 3, 4)          ' software 0012.03.004
        SetData(8, 46, &HF) : SetData(8, 51, 1)
        Feed(Reply(1))
        Assert.True(C("objProgressBarWait").Visible)
        For n As Integer = 2 To 8
            Dim aTX() As Byte = LastTX()
            ' Each request is the device number 7, subcommand n and the serial bytes, sent with
            ' the CRC flag set.
            Assert.Equal(New Byte() {7, CByte(n), 1, 2, 3, 4}, aTX)
            Assert.True(CBool(mLog.Last(Function(x) x.Key = "TX").Value(1)))
            Feed(Reply(n))
        Next
        ' After reply 8 the chain starts over at subcommand 2, not 1.
        Assert.Equal(New Byte() {7, 2, 1, 2, 3, 4}, LastTX())
        Assert.True(C("TabControl1").Visible)
        Assert.False(C("objProgressBarWait").Visible)
        Assert.Contains("16909060", mForm.Text)
        Assert.Equal("16909060", C("lblSerialDevice").Text)
        Assert.Equal("0012.03.004", C("lblSoftware").Text)
        Assert.Equal(Color.Lime, C("picLEDPower01").BackColor)
        Assert.Equal(Color.Yellow, C("picLEDFault01").BackColor)
        Assert.Equal(Color.Red, C("lblRelayAlarmMain01").BackColor)
        Assert.True(C("fraStatus01").Visible)
        Assert.False(C("fraStatus01LSN").Visible)
        ' autosave: 0, 8, eight lengths, replies 1 to 8
        Dim oSave() As Object = mLog.Single(Function(x) x.Key = "Save").Value
        Dim aFile() As Byte = CType(oSave(0), Byte())
        ' The file layout is 0, 8, eight 16-bit lengths (0, 19 for reply 1) and then the replies
        ' from index 18 on. Its length is therefore 18 plus the sum of all reply sizes.
        Assert.Equal(0, aFile(0)) : Assert.Equal(8, aFile(1))
        Assert.Equal(New Byte() {0, 19}, aFile.Skip(2).Take(2).ToArray())
        Assert.Equal(Reply(1), aFile.Skip(18).Take(19).ToArray())
        Assert.Equal(18 + UB.Skip(1).Sum() + 8, aFile.Length)
        Assert.StartsWith("MicroSens_16909060_", CStr(oSave(1)))
        Assert.False(CBool(oSave(2)))
        ' a lost reply: the timer repeats the request
        CType(Member(mForm, "tmrAutoSend"), Timer).Tag = 0
        Tick("tmrAutoSend")
        Assert.Equal(3, mLog.Where(Function(x) x.Key = "TX" AndAlso CType(x.Value(0), Byte())(1) = 2).Count())
        ' a replayed file never autosaves, not even on close
        Feed(Reply(8), "x.di4")
        mMain.DisplayClose()
        Assert.Equal(1, mLog.Where(Function(x) x.Key = "Save").Count())
        Assert.False(CType(Member(mForm, "tmrAutoSend"), Timer).Enabled)
    End Sub

    <Fact>
    Public Sub DeviceSettings_SaveSends0x81_ValidationReturnsToDeviceView()
        PollRound()
        CType(C("TabControl1"), TabControl).SelectedIndex = 2
        Click("btnSettingsUser")
        Assert.True(C("numAlarmDelayUser").Visible)
        Assert.Equal(10D, CType(C("numAlarmDelayUser"), NumericUpDown).Value)
        CType(C("numAlarmDelayUser"), NumericUpDown).Value = 20
        ' The settings command takes bytes 6 and 7 and 12 and 14 from reply 4, and puts the user's
        ' alarm delay 20 at index 21.
        Dim aTX() As Byte = UserCommand("btnSettingsSave")
        Assert.Equal(53, aTX.Length)
        Assert.Equal(New Byte() {7, &H81, 1, 2, 3, 4, 35, 40}, aTX.Take(8).ToArray())
        Assert.Equal(20, aTX(21)) : Assert.Equal(20, aTX(12)) : Assert.Equal(100, aTX(14))
        Dim tmr = CType(Member(mForm, "tmrValidateDeviceSettings"), Timer)
        Assert.True(tmr.Enabled)
        Tick("tmrValidateDeviceSettings")
        Assert.True(tmr.Enabled)
        ' Validation keeps the timer running until reply 4 byte 23 carries the value sent; only
        ' then does it close the user view.
        SetData(4, 23, 20) : Feed(Reply(4))
        Tick("tmrValidateDeviceSettings")
        Assert.False(tmr.Enabled)
        Assert.False(C("numAlarmDelayUser").Visible)
        Assert.True(C("btnSettingsUser").Visible)
        Assert.Equal("20", C("lblAlarmDelay").Text)
        ' airflow: 0x83 with fan voltage, altitude, air pressure
        CType(C("TabControl1"), TabControl).SelectedIndex = 2
        Click("btnSettingsAirflowUser")
        CType(C("numAirPressureUser"), NumericUpDown).Value = 1000
        aTX = UserCommand("btnSettingsAirflowSave")
        ' The air pressure 1000 goes out as 3, 232, high byte first.
        Assert.Equal(New Byte() {7, &H83, 1, 2, 3, 4, 35, 40, 0, 0, 3, 232}, aTX)
        Assert.True(CType(Member(mForm, "tmrValidateAirflowSettings"), Timer).Enabled)
    End Sub

    <Fact>
    Public Sub RoomIdent_InvalidFieldMarkedAndNothingSent_ValidWindowsSent()
        PollRound()
        CType(C("TabControl1"), TabControl).SelectedIndex = 3
        Assert.Equal(6, CType(C("cboIndicator"), ComboBox).Items.Count)
        Assert.Equal(New Byte() {7, &H85, 1, 2, 3, 4}, UserCommand("btnRoomIdentLearn"))
        Assert.True(C("fraRoomIdentTest04").Visible)
        CType(C("numAirSamplingAmountOf"), NumericUpDown).Value = 2
        CType(C("numTransportTimeA"), NumericUpDown).Value = 10
        CType(C("numTransportTimeB"), NumericUpDown).Value = 0
        Dim iCount As Integer = mLog.Count
        Click("btnSettingsRoomIdentSave")
        Feed(Reply(2))
        ' Transport time B of 0 is marked yellow, and no 0x86 command follows.
        Assert.Equal(Color.Yellow, C("numTransportTimeB").BackColor)
        Assert.DoesNotContain(mLog.Skip(iCount), Function(x) x.Key = "TX" AndAlso CType(x.Value(0), Byte())(1) = &H86)
        CType(C("numTransportTimeB"), NumericUpDown).Value = 20
        Dim aTX() As Byte = UserCommand("btnSettingsRoomIdentSave")
        Assert.Equal(52, aTX.Length)
        ' windows A 500..1500, B 1501..2500, each Max then Min
        Assert.Equal(New Byte() {&H86, 1, 2, 3, 4, 5, 220, 1, 244, 9, 196, 5, 221}, aTX.Skip(1).Take(13).ToArray())
        Assert.Equal(SystemColors.Window, C("numTransportTimeB").BackColor)
        Dim tmrLoc = CType(Member(mForm, "tmrValidateLocalizationSettings"), Timer)
        Assert.True(tmrLoc.Enabled)
        ' Reply 7 echoes the windows at index 8; together with the blow-out and fan values set
        ' here, this lets the localisation validation finish.
        SetData(7, 8, 5, 220, 1, 244, 9, 196, 5, 221)
        CType(C("numBlowOutTime"), NumericUpDown).Value = CType(C("numBlowOutTime"), NumericUpDown).Minimum
        SetData(7, 28, 0, 10)
        CType(C("numBlowOutFan"), NumericUpDown).Value = 0 : CType(C("numIntakeFan"), NumericUpDown).Value = 0
        Feed(Reply(7))
        Tick("tmrValidateLocalizationSettings")
        Assert.False(tmrLoc.Enabled)
        Assert.False(C("fraRoomIdentTest04").Visible)
        ' single-hole learning start (0x87) is watched by the localisation timer
        Click("btnRoomIdentLearn")
        aTX = UserCommand("btnLocSingleHoleLearningStart")
        Assert.Equal(New Byte() {7, &H87, 1, 2, 3, 4}, aTX.Take(6).ToArray())
        ' The single-hole learning start carries 255 at index 12.
        Assert.Equal(255, aTX(12))
        Assert.True(tmrLoc.Enabled)
        Assert.False(CType(Member(mForm, "tmrValidateAirflowSettings"), Timer).Enabled)
        ' indicator test sends the chosen entry
        Click("btnRoomIdentCancel")
        CType(C("cboIndicator"), ComboBox).SelectedIndex = 3
        ' The indicator test command ends with the selected combo index 3.
        Assert.Equal(New Byte() {7, &H8B, 1, 2, 3, 4, 3}, UserCommand("btnRoomIdentTest"))
    End Sub

    <Fact>
    Public Sub ResetCommands_SendClearAlarmAndResetMessages()
        PollRound()
        Assert.Equal(New Byte() {7, &H8A, 1, 2, 3, 4}, UserCommand("btnResetAlarm01"))
        Assert.Equal(New Byte() {7, &H84, 1, 2, 3, 4}, UserCommand("btnMessagesReset"))
        ' a user command goes once; the poll continues after it
        Feed(Reply(3))
        Assert.Equal(New Byte() {7, 4, 1, 2, 3, 4}, LastTX())
    End Sub

    <Fact>
    Public Sub DeviceSearch_TelegramsGoToDialog_ChosenSerialPolledWithSubcommand1()
        PollRound()
        Dim bSeen As Boolean = False
        Dim sErr As String = ""
        Dim frm = CType(Member(mForm, "mfrmDeviceSearch"), Form)
        Dim tmr As New Timer With {.Interval = 200}
        ' This handler runs inside the modal search dialog's message loop. The resent request
        ' carries serial 0, and replies from serials 99, 5 and 99 must give two list entries with
        ' 5 first. Exceptions are stored in sErr, and Finally closes the dialog so the click can
        ' return.
        AddHandler tmr.Tick, Sub()
                                 If Not frm.Visible Then Return
                                 tmr.Stop()
                                 Try
                                     CType(Member(mForm, "tmrAutoSend"), Timer).Tag = 0
                                     Tick("tmrAutoSend")
                                     bSeen = LastTX().SequenceEqual(New Byte() {7, 1, 0, 0, 0, 0})
                                     Feed(Reply(1, 99)) : Feed(Reply(1, 5)) : Feed(Reply(1, 99))
                                     Dim lst = CType(Member(frm, "lstSerialsFound"), ListBox)
                                     bSeen = bSeen And lst.Items.Count = 2 And CStr(lst.Items(0)) = "5"
                                     lst.SelectedIndex = lst.Items.IndexOf("99")
                                     CType(Member(frm, "btnOK"), Button).PerformClick()
                                 Catch ex As Exception
                                     sErr = ex.ToString
                                 Finally
                                     If frm.Visible Then frm.Close()
                                 End Try
                             End Sub
        tmr.Start()
        Click("MnuSearchDeviceToolStripMenuItem")
        tmr.Dispose()
        Assert.Equal("", sErr)
        Assert.True(bSeen)
        ' The old serial stays on display until the chosen device answers.
        Assert.Equal("16909060", C("lblSerialDevice").Text)
        CType(Member(mForm, "tmrAutoSend"), Timer).Tag = 0
        Tick("tmrAutoSend")
        ' The chosen serial is polled with subcommand 1, and its reply moves the poll on to
        ' subcommand 2.
        Assert.Equal(New Byte() {7, 1, 0, 0, 0, 99}, LastTX())
        Feed(Reply(1, 99))
        Assert.Equal("99", C("lblSerialDevice").Text)
        Assert.Equal(New Byte() {7, 2, 0, 0, 0, 99}, LastTX())
        Assert.True(C("objProgressBarWait").Visible)
        ' locked again: the old device is ignored
        Dim iCount As Integer = mLog.Count
        ' A reply still carrying the old serial raises no event.
        Feed(Reply(3))
        Assert.Equal(iCount, mLog.Count)
    End Sub

    <Fact>
    Public Sub Decoder_SizesSerialAndDeviceRules()
        Dim d As New clsM07HTMSData
        Dim Dec = Function(aF() As Byte) CInt(Invoke(d, "DataDecoder", aF))
        ' Return codes: -3 for a serial mismatch or no serial yet, 1 for a new serial on reply 1,
        ' 0 for accepted, -5 for a wrong size, -2 for a wrong device (9 fails, 14 passes), -1 for
        ' a one-byte frame.
        Assert.Equal(-3, Dec(Reply(3)))                 ' no serial yet
        Assert.Equal(1, Dec(Reply(1)))                  ' new serial
        Assert.Equal(0, Dec(Reply(1)))                  ' same serial
        For n As Integer = 2 To 8
            Assert.Equal(0, Dec(Reply(n)))
            Assert.Equal(-5, Dec(Reply(n, iUBound:=UB(n) + 1)))
            Assert.Equal(-5, Dec(Reply(n, iUBound:=UB(n) - 1)))
        Next
        Assert.Equal(-5, Dec(Reply(1, iUBound:=19)))
        ' Reply 2 is accepted from any serial; replies 3 to 8 must match the stored one.
        Assert.Equal(0, Dec(Reply(2, 77)))              ' 2: any serial
        Assert.Equal(-3, Dec(Reply(8, 77)))             ' above 2: serial must match
        Assert.Equal(0, Dec(Reply(3, bDev:=14)))
        Assert.Equal(-2, Dec(Reply(3, bDev:=9)))
        ' Byte 3 is changed after the sum was computed, which gives -4.
        Dim a() As Byte = Reply(3) : a(3) = 9
        Assert.Equal(-4, Dec(a))
        Assert.Equal(-1, Dec(New Byte() {2}))
        ' A new serial on reply 1 drops the stored later replies and keeps only reply 1.
        Assert.Equal(1, Dec(Reply(1, 77)))              ' another device clears the stored replies
        Assert.Null(Member(d, "H07Cmd03"))
        Assert.NotNull(Member(d, "H07Cmd01"))
    End Sub

    <Fact>
    Public Sub Messages_FailureAndMessageBits_ActiveSavedValid()
        ' failures: valid 0x0004 | 0x0008 | 0x0020, active bit 2 and 5, saved bit 3; messages: valid, active bit 4
        SetData(8, 33, 0, &H10, 0, 0, 0, &H10) : SetData(8, 39, 0, &H24, 0, 8, 0, &H2C)
        PollRound()
        CType(C("TabControl1"), TabControl).SelectedIndex = 1
        Assert.True(C("lblErrAirflowTooSmall").Visible)
        Assert.Equal(Color.Yellow, C("picErrAirflowTooSmall").BackColor)
        Assert.True(C("lblErrAirflowTooLarge").Visible)
        Assert.Equal(Color.White, C("picErrAirflowTooLarge").BackColor)
        Assert.Same(CType(C("picErrSavLegend"), PictureBox).Image, CType(C("picErrAirflowTooLarge"), PictureBox).Image)
        Assert.False(C("lblErrAirflow06").Visible)       ' bit 0 not valid
        Assert.True(C("lblErrDetectorFault").Visible)    ' bit 5 feeds the detector fault
        Assert.Equal(Color.Yellow, C("picErrDetectorFault").BackColor)
        Assert.True(C("lblErrRedundancyFanActive").Visible)
        Assert.Equal(Color.Yellow, C("picErrRedundancyFanActive").BackColor)
        ' This field stays hidden for device 7.
        Assert.False(C("lblErrWrongSensitivity").Visible) ' device 7
    End Sub

End Class
