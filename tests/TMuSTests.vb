Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports Xunit

''' <summary>001 frmTMuS (device 24) through frmMain as the program joins it: replies built here
''' (payload layouts from clsTMuSData's structures) reach frmMain.RcvDataShow stamped as RcvDataGet
''' stamps them; the requests frmTMuS makes through frmMain.MakeDataTX are read back from a file
''' that stands in for the serial port's stream.</summary>
Public Class TMuSTests
    Implements IDisposable

    ''' <summary>
    ''' Static is included as well as Instance, so M, SetM and Run also reach Shared members, and
    ''' Public is included so the same flags serve members of any access.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The serial that Pay puts into every reply by default. BitConverter writes 123456 as 40 E2 01
    ''' 00, which is why expected requests read {24, cmd, &amp;H40, &amp;HE2, 1, 0}.
    ''' </summary>
    Private Const SER As UInteger = 123456
    Private Shared ReadOnly mAsm As Assembly = Assembly.Load("DIAG4")
    ''' <summary>
    ''' Payload length for each reply command. It counts the device byte, the command byte and the
    ''' 4-byte serial. Commands not listed, such as 9, &amp;H83, 129 and 130, get 6 bytes from Pay.
    ''' </summary>
    Private Shared ReadOnly mSize As New Dictionary(Of Integer, Integer) From {{1, 6}, {2, 35}, {4, 180}, {5, 45}, {7, 66}, {8, 98}}
    ''' <summary>
    ''' A GUID-named folder per test-class instance, so each test has its own port file and autosave
    ''' folder.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), "tmus" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mPort As String = Path.Combine(mDir, "port.bin")
    ''' <summary>
    ''' The program's default form instances, taken from My.Forms so the program itself works on the
    ''' same objects.
    ''' </summary>
    Private ReadOnly mMain, mT As Form

    Public Sub New()
        ' The tests assert texts such as "24.1" and "72.5", so the culture is fixed to one whose
        ' decimal separator is a point.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Threading.Thread.CurrentThread.CurrentUICulture = Threading.Thread.CurrentThread.CurrentCulture
        Directory.CreateDirectory(mDir)
        Dim forms As Object = mAsm.GetType("DIAG4.My.MyProject").GetProperty("Forms", BF).GetValue(Nothing, Nothing)
        mMain = CType(forms.GetType().GetProperty("frmMain", BF).GetValue(forms, Nothing), Form)
        mT = CType(forms.GetType().GetProperty("frmTMuS", BF).GetValue(forms, Nothing), Form)
        ' The autosave of reply 8 then writes into the temporary folder, which Dispose removes.
        SetM(mMain, "gsDiag4UserDirAutoSave", mDir)
        ' With these timers off nothing is sent or searched on its own; each test drives ticks and
        ' replies by hand.
        For Each s In {"tmrDeviceSearch", "tmrBlankCommand"} : CType(M(mMain, s), Timer).Enabled = False : Next
        CType(M(mT, "tmrAutoSend"), Timer).Enabled = False
        ' the port: Mono's SerialPort writing to a file in place of a line
        Dim sp = CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort)
        ' ReadWrite sharing lets Sent read the file while the port still holds it open for
        ' writing.
        Dim fs As New FileStream(mPort, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
        Dim st = GetType(IO.Ports.SerialPort).Assembly.GetType("System.IO.Ports.SerialPortStream")
        ' No constructor runs, so no real device is opened. Only the fields the stream needs for
        ' writing are set below.
        Dim o = FormatterServices.GetUninitializedObject(st)
        ' The file's descriptor becomes the stream's descriptor, so every byte the port writes
        ' lands in port.bin.
        st.GetField("fd", BF).SetValue(o, CInt(fs.SafeFileHandle.DangerousGetHandle()))
        st.GetField("write_timeout", BF).SetValue(o, -1)
        ' the stream closes the descriptor: FileStream must never close it again
        GC.SuppressFinalize(fs.SafeFileHandle) : fs.SafeFileHandle.SetHandleAsInvalid() : GC.SuppressFinalize(fs)
        ' The port's private stream is replaced, so frmMain.MakeDataTX writes through it
        ' unchanged.
        GetType(IO.Ports.SerialPort).GetField("stream", BF).SetValue(sp, o)
        ' Without the open flag the port would refuse to write.
        PortOpen(True)
    End Sub

    ''' <summary>The stand-in stream is never closed through the port (Mono then fails later).</summary>
    Private Sub PortOpen(b As Boolean)
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(M(mMain, "objSerialPort"), b)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing both user-mode flags keeps Close from asking a question. A modal question would
        ' block Dispose, because no answering timer runs here.
        SetM(mT, "mbDeviceSettingsUserMode", False) : SetM(mT, "mbAirflowSettingsUserMode", False)
        SetM(mMain, "mblnCloseDisplayOnly", True) : PortOpen(False)
        mT.Close() : mT.Dispose() : mMain.Dispose()
        ' A failed delete is ignored so that cleanup never fails a test.
        Try : Directory.Delete(mDir, True) : Catch : End Try
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' A property is tried first, then a field. A name that is neither throws a
    ''' NullReferenceException on the missing field.
    ''' </summary>
    Private Shared Function M(o As Object, s As String) As Object
        Dim p = o.GetType().GetProperty(s, BF)
        Return If(p IsNot Nothing, p.GetValue(o, Nothing), o.GetType().GetField(s, BF).GetValue(o))
    End Function

    ''' <summary>
    ''' A field is tried before a property, the reverse of M's order.
    ''' </summary>
    Private Shared Sub SetM(o As Object, s As String, v As Object)
        Dim f = o.GetType().GetField(s, BF)
        If f IsNot Nothing Then f.SetValue(o, v) Else o.GetType().GetProperty(s, BF).SetValue(o, v, Nothing)
    End Sub

    Private Shared Function Run(o As Object, s As String, ParamArray a() As Object) As Object
        ' GetMethod with a name only throws when the name is overloaded, so only methods with a
        ' single signature can be run this way.
        Return o.GetType().GetMethod(s, BF).Invoke(o, a)
    End Function

    Private Function C(s As String) As Control
        Return CType(M(mT, s), Control)
    End Function

    Private Sub Click(s As String)
        Dim o = M(mT, s)
        ' The protected OnClick raises Click as a user click would; controls and menu items both
        ' have it. DoEvents then lets queued messages run.
        o.GetType().GetMethod("OnClick", BF).Invoke(o, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Runs body while a timer answers each modal window: the button whose text is the
    ''' next of the answers (the accept button when none fits), or act when given.</summary>
    Private Sub Modal(body As Action, ParamArray answers() As String)
        ' Answers are taken in order, one for each modal window the timer finds.
        Dim q As New Queue(Of String)(answers)
        ' A WinForms timer ticks on the UI thread, and a modal window's message loop keeps
        ' pumping, so the handler runs while body is blocked in ShowDialog.
        Dim tm As New Timer With {.Interval = 150}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                                If f Is Nothing Then Exit Sub
                                ' Once the answers run out, every further window is answered "OK".
                                Dim sA = If(q.Count > 0, q.Dequeue(), "OK")
                                ' The device-search window is handed to SearchAnswer instead of
                                ' having a button clicked.
                                If sA = "*" Then SearchAnswer(f) : Exit Sub
                                ' Mnemonic ampersands are stripped, so "&Yes" matches the answer
                                ' "Yes".
                                Dim b = AllOf(f).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = sA)
                                If b Is Nothing Then b = TryCast(f.AcceptButton, Button)
                                ' A window with neither a matching button nor an accept button is
                                ' simply closed.
                                If b IsNot Nothing Then b.PerformClick() Else f.Close()
                            End Sub
        tm.Start()
        ' The timer is disposed even when body throws, so it cannot answer windows opened by later
        ' code.
        Try : body() : Finally : tm.Dispose() : End Try
    End Sub

    Private Shared Function AllOf(c As Control) As IEnumerable(Of Control)
        ' Each control is followed by all of its descendants, depth first.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllOf(x)))
    End Function

    ''' <summary>Payloads (CRC left off) of the frames sent since the start, short frames.</summary>
    Private Function Sent() As List(Of Byte())
        ' Each frame is read as start byte, length byte (payload plus 2), payload and 4 more
        ' bytes. A 6-byte payload has length 8, is taken from i+2, and the next frame starts at
        ' i+12.
        Dim a = File.ReadAllBytes(mPort), l As New List(Of Byte()), i = 0
        ' A tail shorter than four bytes is not read as a frame.
        While i + 3 < a.Length
            ' A length byte under 2 yields no payload, but the scan still moves past it.
            If a(i + 1) >= 2 Then l.Add(a.Skip(i + 2).Take(a(i + 1) - 2).ToArray())
            i += a(i + 1) + 4
        End While
        Return l
    End Function

    Private Function LastReq() As Byte()
        ' This throws when nothing has been sent yet.
        Return Sent().Last()
    End Function

    Private Shared Function Pay(iCmd As Integer, Optional uSer As UInteger = SER) As Byte()
        ' The upper bound is size−1, so the array has exactly the table's length, and every byte
        ' not set stays zero.
        Dim p(If(mSize.ContainsKey(iCmd), mSize(iCmd), 6) - 1) As Byte
        ' Byte 0 is the device number 24 and byte 1 is the command number.
        p(0) = 24 : p(1) = CByte(iCmd)
        BitConverter.GetBytes(uSer).CopyTo(p, 2)
        Return p
    End Function

    ''' <summary>Writes a field of clsTMuSData's reply structure mudtCMD0n at its offset.</summary>
    Private Shared Sub Put(p() As Byte, sField As String, v As Object)
        ' The structure is named from the command byte, so p(1)=4 selects mudtCMD04. This works
        ' for single-digit commands.
        Dim t = mAsm.GetType("DIAG4.clsTMuSData").GetNestedType("mudtCMD0" & p(1), BF)
        ' BitConverter has no GetBytes(Byte), so a Byte is wrapped by hand. Other values pick
        ' their overload by runtime type: UShort and Short give 2 bytes, Single gives 4.
        Dim b() As Byte = If(TypeOf v Is Byte, New Byte() {CByte(v)}, CType(GetType(BitConverter).GetMethod("GetBytes", {v.GetType()}).Invoke(Nothing, {v}), Byte()))
        ' Marshal.OffsetOf gives the field's offset in the marshalled layout, which the payload
        ' follows.
        b.CopyTo(p, Marshal.OffsetOf(t, sField).ToInt32())
    End Sub

    ''' <summary>A reply as the device stand-in would give it.</summary>
    Private Shared Function Dev(iCmd As Integer) As Byte()
        Dim p = Pay(iCmd)
        ' Only reply 4 carries settings and measurements. The other replies carry just the device
        ' byte, command byte and serial.
        If iCmd = 4 Then
            For Each kv In {"DeviceConfig:127", "DeviceLEDs1:2", "AdjAlarmDelay:10", "AdjAlarmDelayMax:60", "AdjAnalysisLimit:20", "AdjAnalysisLimitMax:50",
                            "AdjAirflowLimit:20", "AdjAirflowLimitMin:10", "AdjAirflowLimitMax:50", "RelayModuleCount:1", "RelayModuleCountMin:1", "RelayModuleCountMax:2", "AdjFanLevel:1"}
                Put(p, kv.Split(":"c)(0), CByte(kv.Split(":"c)(1)))
            Next
            ' The first test expects DeviceVoltage 24100 to show as text starting with "24.1".
            For Each kv In {"DeviceVoltage:24100", "AdjSensitivity:20", "AdjSensitivity01:15", "AdjSensitivity02:20", "AdjSensitivity03:50", "AdjFaultDelay:100", "AdjFaultDelayMax:600", "AdjFanLevelsAvailable:3", "AdjAirPressureMin:800", "AdjAirPressureMax:1100"}
                Put(p, kv.Split(":"c)(0), CUShort(kv.Split(":"c)(1)))
            Next
            Put(p, "AdjAltitudeMin", CShort(-500)) : Put(p, "AdjAltitudeMax", CShort(3000))
            ' The first test expects 22.5 to show as "22.5", and the Fahrenheit test expects 72.5,
            ' which is 22.5 × 9/5 + 32.
            Put(p, "AdjAirPressure", 1013.0F) : Put(p, "AirflowTemperature", 22.5F)
        End If
        Return p
    End Function

    ''' <summary>Frames the payload (CRC, stamp, sum as RcvDataGet leaves it) into RcvDataShow.</summary>
    Private Sub Reply(p() As Byte)
        ' The array holds p.Length+13 bytes: header, payload and CRC, then the 7-byte stamp and 2
        ' further bytes. With a 6-byte payload it has 19 bytes.
        Dim chk = mAsm.GetType("DIAG4.modChecksum"), a(p.Length + 12) As Byte, d = Now
        a(0) = 2 : a(1) = CByte(p.Length + 2) : p.CopyTo(a, 2)
        ' The range arguments follow the same header-plus-payload layout that Sent reads.
        Dim args() As Object = {a, 2, p.Length + 3}
        chk.GetMethod("CRCCreate", BF).Invoke(Nothing, args)
        ' Reflection's Invoke copies ByRef results back into the argument array, so the array is
        ' read back from args(0).
        a = CType(args(0), Byte())
        ' The year is split into hundreds and remainder, followed by month, day, hour, minute and
        ' second.
        Dim stamp() As Byte = {CByte(d.Year \ 100), CByte(d.Year Mod 100), CByte(d.Month), CByte(d.Day), CByte(d.Hour), CByte(d.Minute), CByte(d.Second)}
        ' The stamp starts 9 bytes from the end, leaving the last two bytes after it.
        stamp.CopyTo(a, a.Length - 9)
        args = {a}
        chk.GetMethod("AddChkSum", BF).Invoke(Nothing, args)
        ' This enters the receive path at the point where RcvDataGet hands over a finished frame.
        Run(mMain, "RcvDataShow", args(0), "")
        Application.DoEvents()
    End Sub

    ''' <summary>The device found by the search ping and the first pass of the polling chain.</summary>
    Private Sub Chain()
        Reply(Pay(1))
        ' The display tick shows frmTMuS once the ping reply has been taken, and starts the
        ' polling.
        Run(mMain, "tmrDisplay_Tick", Nothing, EventArgs.Empty)
        Application.DoEvents()
        ' Replies follow the chain's order, each one answered by the next request.
        For Each k In {2, 4, 5, 7, 8} : Reply(Dev(k)) : Next
    End Sub

    Private Sub SearchAnswer(f As Form)
        ' A second device with serial 777 answers the search, so the list holds "777".
        Reply(Pay(1, 777))
        Dim l = CType(M(f, "lstSerialsFound"), ListBox)
        l.SelectedItem = "777"
        CType(M(f, "btnOK"), Button).PerformClick()
    End Sub

#End Region

    <Fact>
    Public Sub FoundDevice_ShowsItself_PollsChain_ThenStatus()
        Reply(Pay(1))
        Assert.Equal(New Byte() {24, 2, &H40, &HE2, 1, 0}, LastReq())
        Run(mMain, "tmrDisplay_Tick", Nothing, EventArgs.Empty)
        Application.DoEvents()
        Assert.True(mT.Visible)
        ' Maps each reply to the request it causes; reply 8 wraps the chain back to 2.
        Dim nxt As New Dictionary(Of Integer, Integer) From {{2, 4}, {4, 5}, {5, 7}, {7, 8}, {8, 2}}
        For Each k In {2, 4, 5, 7, 8}
            ' The tabs stay hidden until every command of the chain has answered once.
            Assert.False(C("TabControl1").Visible)
            Reply(Dev(k))
            Assert.Equal(nxt(k), LastReq()(1))
        Next
        Assert.True(C("TabControl1").Visible)
        Assert.False(C("objProgressBarWait").Visible)
        Assert.Equal(CStr(SER), C("lblSerialDevice").Text)
        Assert.StartsWith("24.1", C("lblPowerSupply").Text)
        Assert.StartsWith("22.5", C("lblTemperature").Text)
        ' 15 and 16 thousandths share one imperial value: reply 4 still decodes, the chain goes on
        Dim p4 = Dev(4) : Put(p4, "AdjSensitivity02", CUShort(16)) : Reply(p4)
        Assert.Equal(5, LastReq()(1))
    End Sub

    <Fact>
    Public Sub DeviceSettings_UserSave_Sends83_AndReturnsWhenReply4ShowsThem()
        Chain()
        CType(C("TabControl1"), TabControl).SelectedIndex = 3
        Click("btnSettingsUser")
        Assert.True(C("cboSensitivityUser").Visible)
        Assert.False(C("btnSettingsUser").Visible)
        CType(C("numAlarmDelayUser"), NumericUpDown).Value = 30
        ' "Yes" answers the confirmation that the save asks for.
        Modal(Sub() Click("btnSettingsSave"), "Yes")
        ' The save only queues the command; it goes out as the request after the next reply.
        Reply(Dev(2))
        Dim r = LastReq()
        ' Bytes 6 and 7 carry the sensitivity 20 from reply 4, and byte 8 the new alarm delay 30.
        ' The request is 15 bytes, not the usual 6.
        Assert.Equal({&H83, 20, 0, 30}, {r(1), r(6), r(7), r(8)})
        Assert.Equal(15, r.Length)
        ' An acknowledgement with the same command number sends the chain back to command 4.
        Reply(Pay(&H83))
        Assert.Equal(4, LastReq()(1))
        Dim p = Dev(4) : Put(p, "AdjAlarmDelay", CByte(30)) : Reply(p)
        ' The validation tick finds the saved delay in reply 4 and switches the page back to view
        ' mode.
        Run(mT, "tmrValidateDeviceSettings_Tick", Nothing, EventArgs.Empty)
        Assert.True(C("btnSettingsUser").Visible)
        Assert.False(C("cboSensitivityUser").Visible)
        Click("btnSettingsUser") : Click("btnSettingsCancel")
        Assert.True(C("btnSettingsUser").Visible)
    End Sub

    <Fact>
    Public Sub AirflowSettings_UserSave_Sends84()
        Chain()
        CType(C("TabControl1"), TabControl).SelectedIndex = 3
        Click("btnSettingsAirflowUser")
        Assert.True(C("numGeoHeightUser").Visible)
        CType(C("numGeoHeightUser"), NumericUpDown).Value = 250
        Click("btnSettingsAirflowSave")
        Reply(Dev(2))
        Dim r = LastReq()
        Assert.Equal(&H84, r(1))
        ' The height is an Int16 at byte 6, the pressure a Single at byte 8 taken from reply 4's
        ' 1013, and byte 12 reply 4's fan level 1.
        Assert.Equal(250, BitConverter.ToInt16(r, 6))
        Assert.Equal(1013.0F, BitConverter.ToSingle(r, 8))
        Assert.Equal(1, r(12))
        Click("btnSettingsAirflowCancel")
        Assert.True(C("btnSettingsAirflowUser").Visible)
        Assert.False(C("numGeoHeightUser").Visible)
    End Sub

    <Fact>
    Public Sub RelaySettings_UserAndCancelSwitchView()
        Chain()
        CType(C("TabControl1"), TabControl).SelectedTab = CType(C("TabPage5"), TabPage)
        Click("btnSettingsRelays1User")
        Assert.True(C("btnSettingsRelays1Cancel").Visible)
        Assert.False(C("btnSettingsRelays1User").Visible)
        Click("btnSettingsRelays1Cancel")
        Assert.True(C("btnSettingsRelays1User").Visible)
        Assert.False(C("btnSettingsRelays1Save").Visible)
    End Sub

    <Fact>
    Public Sub ResetAlarmAndMessages_SendCommand_AckReturnsTo4()
        Chain()
        ' Button name and command number: 129 is &H81 and 130 is &H82.
        For Each b In {"btnResetAlarm:129", "btnMessagesReset:130"}
            Click(b.Split(":"c)(0))
            Reply(Dev(2))
            Assert.Equal(New Byte() {24, CByte(b.Split(":"c)(1)), &H40, &HE2, 1, 0}, LastReq())
            Reply(Pay(CInt(b.Split(":"c)(1))))
            Assert.Equal(4, LastReq()(1))
        Next
    End Sub

    <Fact>
    Public Sub DeviceSearch_ListsAnsweringSerials_ChosenIsPolledNext()
        Chain()
        ' "*" lets SearchAnswer pick serial 777 in the search window.
        Modal(Sub() Click("MnuDeviceSearchToolStripMenuItem"), "*")
        Run(mT, "SendNextCommand")
        ' 777 is written as 09 03 00 00, so the next command 2 goes to the chosen device.
        Assert.Equal(New Byte() {24, 2, 9, 3, 0, 0}, LastReq())
    End Sub

    <Fact>
    Public Sub File_SaveLoad_XmlBothWays_CloseAsksInUserMode()
        Chain()
        Dim sFile = Path.Combine(mDir, "MultiSens_" & SER & "_" & Format(Now, "yyyyMMdd") & ".di4")
        File.Delete(sFile) ' the autosave of reply 8 wrote the same name
        ' "Save" answers the file dialog and "OK" the message that follows it.
        Modal(Sub() Click("MnuSaveToolStripMenuItem"), "Save", "OK")
        Assert.Contains("H18", File.ReadAllText(sFile))
        Assert.Contains("DIAG4", File.ReadAllText(sFile))
        PortOpen(False) ' as after a line loss
        Run(mMain, "LoadDeviceDataFile", sFile)
        Application.DoEvents()
        Assert.Contains(Path.GetFileName(sFile), mT.Text)
        ' The stored name carries no folder.
        Assert.Equal(Path.GetFileName(sFile), M(mT, "msLoadedFileName"))
        ' Close with a settings page in user mode asks; No keeps the window
        Click("btnSettingsUser")
        ' "No" refuses to close, so the window stays shown.
        Modal(Sub() Click("MnuCloseToolStripMenuItem"), "No")
        Assert.True(mT.Visible)
    End Sub

    <Fact>
    Public Sub Settings_DegreesFahrenheit()
        Chain()
        Click("MnuFahrenheitToolStripMenuItem")
        Reply(Dev(4))
        Assert.StartsWith("72.5", C("lblTemperature").Text)
        Click("MnuCelsiusToolStripMenuItem")
    End Sub

    <Fact>
    Public Sub RxLed_AndBlinkingLed()
        ' A one-minute interval keeps the LED timer from ticking on its own before the asserts
        ' run.
        CType(M(mT, "tmrLED_RX"), Timer).Interval = 60000
        Chain()
        Assert.True(CType(M(mT, "tmrLED_RX"), Timer).Enabled)
        Assert.Equal(Color.Lime, C("picLED_RX").BackColor)
        Run(mT, "tmrLED_RX_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(Color.White, C("picLED_RX").BackColor)
        Assert.False(CType(M(mT, "tmrLED_RX"), Timer).Enabled)
        Run(mT, "tmrBlink_Tick", Nothing, EventArgs.Empty)
        Dim c1 = C("picLEDPower").BackColor
        ' A second blink tick must change the power LED's colour again.
        Run(mT, "tmrBlink_Tick", Nothing, EventArgs.Empty)
        Assert.NotEqual(c1, C("picLEDPower").BackColor)
    End Sub

    <Fact>
    Public Sub DataIn_OtherSerialOrWrongLength_IsDropped_ChainWaits()
        Chain()
        Dim n = Sent().Count
        ' A wrong serial, a 100-byte reply 4 where 180 bytes are expected, and an unpolled command
        ' 9 must each leave the request count unchanged.
        Reply(Pay(4, 99))
        Reply(Dev(4).Take(100).ToArray())
        Reply(Pay(9))
        Assert.Equal(n, Sent().Count)
        ' The chain is still waiting for reply 4, and a proper one moves it on to 5.
        Reply(Dev(4))
        Assert.Equal(5, LastReq()(1))
    End Sub

    <Fact>
    Public Sub Settings_InvalidSensitivity_AndEN54Notice_No_SendNothing()
        Chain()
        Click("btnSettingsUser")
        Dim cbo = CType(C("cboSensitivityUser"), ComboBox)
        cbo.SelectedIndex = -1
        Modal(Sub() Click("btnSettingsSave"), "OK")
        ' A zero user command means nothing was queued for sending.
        Assert.Equal(0, CInt(M(mT, "mbytCmdUser")))
        cbo.SelectedIndex = 0 ' 0.015, the highest: notice, answered No
        Modal(Sub() Click("btnSettingsSave"), "No")
        Assert.Equal(0, CInt(M(mT, "mbytCmdUser")))
        Modal(Sub() Click("btnSettingsSave"), "Yes")
        ' Only after "Yes" is the device-settings command &H83 queued.
        Assert.Equal(&H83, CInt(M(mT, "mbytCmdUser")))
    End Sub

End Class
