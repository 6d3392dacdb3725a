Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Xunit

''' <summary>001 frmGsOsa (device 22) and frmGsOsaProof through frmMain as the program joins it:
''' status telegrams built here (layout in clsGsOsaData.DataDecoder) go stamped, as RcvDataGet
''' leaves them, into frmMain.RcvDataShow or into a file for frmMain.LoadDeviceDataFile; what
''' frmMain.DataTx sends is read back from a file standing in for the serial port's stream.</summary>
Public Class GsOsaTests
    Implements IDisposable

    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
    Private Shared ReadOnly mAsm As Assembly = Assembly.Load("DIAG4")
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), "gsosa" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mMain, mG As Form
    ''' <summary>Caption and text of each modal window answered, in order.</summary>
    Private ReadOnly mSeen As New List(Of String)

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(mDir)
        mMain = F("frmMain") : mG = F("frmGsOsa")
        SetM(mMain, "gsDiag4UserDirAutoSave", mDir)
        For Each s In {"tmrDeviceSearch", "tmrBlankCommand"} : CType(M(mMain, s), Timer).Enabled = False : Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim p = F("frmGsOsaProof", False)
        If p IsNot Nothing AndAlso Not p.IsDisposed Then SetM(p, "mblnProtocolCreated", True) : p.Close() : p.Dispose()
        SetM(mMain, "mblnCloseDisplayOnly", True)
        If Not mG.IsDisposed Then mG.Close() : mG.Dispose()
        mMain.Dispose()
        Try : Directory.Delete(mDir, True) : Catch : End Try
    End Sub

#Region "Helpers"

    ''' <summary>A default instance of My.Forms (created unless bCreate is False).</summary>
    Private Shared Function F(s As String, Optional bCreate As Boolean = True) As Form
        Dim forms As Object = mAsm.GetType("DIAG4.My.MyProject").GetProperty("Forms", BF).GetValue(Nothing, Nothing)
        If Not bCreate Then Return CType(forms.GetType().GetField("m_" & s, BF).GetValue(forms), Form)
        Return CType(forms.GetType().GetProperty(s, BF).GetValue(forms, Nothing), Form)
    End Function

    Private Shared Function M(o As Object, s As String) As Object
        Dim p = o.GetType().GetProperty(s, BF)
        Return If(p IsNot Nothing, p.GetValue(o, Nothing), o.GetType().GetField(s, BF).GetValue(o))
    End Function

    Private Shared Sub SetM(o As Object, s As String, v As Object)
        o.GetType().GetField(s, BF).SetValue(o, v)
    End Sub

    Private Shared Function Run(o As Object, s As String, ParamArray a() As Object) As Object
        Return o.GetType().GetMethod(s, BF).Invoke(o, a)
    End Function

    Private Shared Function C(o As Object, s As String) As Control
        Return CType(M(o, s), Control)
    End Function

    Private Shared Sub Click(o As Object, s As String)
        Dim x = M(o, s)
        If TypeOf x Is ToolStripItem Then CType(x, ToolStripItem).PerformClick() Else Run(x, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Private Shared Function Dat() As Object
        Return M(F("frmGsOsa"), "gclsGsOsaData")
    End Function

    ''' <summary>A status telegram stamped as RcvDataGet leaves it (78 bytes framed, 85 stamped): a
    ''' device with threshold 12.0 in 2-22 Vol%, 20.90 Vol%, 25.00 degC, relays at rest, power LED
    ''' and normal operation; pairs (index, value, bytes) overwrite fields big-endian.</summary>
    Private Shared Function Tel(ParamArray mods() As Integer) As Byte()
        Dim a(84) As Byte, d = Now
        Dim v() As Integer = {2, 0, 1, 74, 1, 1, 22, 2, 1, 123456, 3, 4, 654321, 7, 4, 15, 11, 1, 6, 12, 1, 2020, 13, 2, 1234, 15, 2, 2, 17, 1, 5, 18, 1,
                              2090, 19, 2, 20, 39, 1, 220, 40, 1, 120, 41, 1, 500, 46, 4, 2500, 50, 2, 30, 52, 2, &H4F, 54, 1, &H10, 55, 1}
        For Each l In {v, mods}
            For i = 0 To l.Length - 1 Step 3
                For k = 0 To l(i + 2) - 1 : a(l(i + 1) + k) = CByte((l(i) >> (8 * (l(i + 2) - 1 - k))) And 255) : Next
            Next
        Next
        Dim st() As Byte = {CByte(d.Year \ 100), CByte(d.Year Mod 100), CByte(d.Month), CByte(d.Day), CByte(d.Hour), CByte(d.Minute), CByte(d.Second)}
        st.CopyTo(a, 76)
        Dim s = a.Take(83).Sum(Function(b) CInt(b))
        a(83) = CByte((s >> 8) And 255) : a(84) = CByte(s And 255)
        Return a
    End Function

    ''' <summary>One telegram into frmMain.RcvDataShow ("" = live), then the display timer.</summary>
    Private Sub Show(a() As Byte, Optional sFile As String = "f.di4")
        Run(mMain, "RcvDataShow", a, sFile)
        Run(mMain, "tmrDisplay_Tick", Nothing, EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>Runs body while a timer answers each modal window: it records the caption and text,
    ''' then clicks the button named by the next answer (OK / the first when none fits), or runs act.</summary>
    Private Sub Modal(body As Action, ParamArray answers() As Object)
        Dim q As New Queue(Of Object)(answers)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                If f Is Nothing Then Exit Sub
                                Dim fi = f.GetType().GetField("msgbox_text", BF)
                                mSeen.Add(f.Text & "|" & If(fi IsNot Nothing, CStr(fi.GetValue(f)), f.GetType().Name))
                                Dim a = If(q.Count > 0, q.Dequeue(), "OK")
                                If TypeOf a Is Action(Of Form) Then CType(a, Action(Of Form))(f) : Exit Sub
                                Dim bs = AllOf(f).OfType(Of Button)()
                                Dim b = If(bs.FirstOrDefault(Function(x) x.Text.Replace("&", "") = CStr(a)), bs.FirstOrDefault())
                                If b IsNot Nothing Then b.PerformClick() Else f.Close()
                            End Sub
        tm.Start()
        Try : body() : Finally : tm.Dispose() : End Try
    End Sub

    Private Shared Function AllOf(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllOf(x)))
    End Function

    ''' <summary>Mono's SerialPort writing to a file in place of a line; returns the file.</summary>
    Private Function Port() As String
        Dim sFile = Path.Combine(mDir, "port.bin")
        Dim sp = CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort)
        Dim fs As New FileStream(sFile, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
        Dim st = GetType(IO.Ports.SerialPort).Assembly.GetType("System.IO.Ports.SerialPortStream")
        Dim o = FormatterServices.GetUninitializedObject(st)
        st.GetField("fd", BF).SetValue(o, CInt(fs.SafeFileHandle.DangerousGetHandle()))
        st.GetField("write_timeout", BF).SetValue(o, -1)
        fs.SafeFileHandle.SetHandleAsInvalid()
        GetType(IO.Ports.SerialPort).GetField("stream", BF).SetValue(sp, o)
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(sp, True)
        Return sFile
    End Function

#End Region

    <Fact>
    Public Sub Decode_ShowsEveryField_RejectedKeepsValuesResetsTitle()
        Show(Tel(4, 56, 1, 2, 58, 1))
        Assert.True(mG.Visible)
        Assert.StartsWith("OXY·SENS ODP-C2-4   [", mG.Text)
        Assert.EndsWith("123456   [f.di4]", mG.Text)
        Assert.Equal("20.9 Vol%", C(mG, "lblO2Level").Text)
        Assert.Equal("2 - 22 Vol%", C(mG, "lblO2Range").Text)
        ' threshold 12.0 in 2..22 is half of the 202 px bar: the mark's line 100 px above its bottom row
        Assert.True(C(mG, "fraAlarmLevel").Visible)
        Dim g = C(mG, "picGraph01")
        Assert.Equal(g.Top + g.Height - 1 - 100, C(mG, "fraAlarmLevel").Top + C(mG, "picAlarmLevelLine").Top)
        Assert.StartsWith("25.0 ", C(mG, "lblTemperature").Text)
        Assert.Equal(Color.Lime, C(mG, "picLEDPower").BackColor)
        Assert.Equal(Color.White, C(mG, "picLEDAlarm").BackColor)
        Assert.Equal(Color.White, C(mG, "lblRelayAlarm1").BackColor)
        Assert.Equal(Color.Lime, C(mG, "picLEDNormalOperation").BackColor)
        Assert.Equal("30 s", C(mG, "lblInitializationTime").Text)
        Assert.Equal("500 h", C(mG, "lblRuntimeSaved").Text)
        Assert.Equal("15/06/2020", C(mG, "lblManufacturing").Text)
        Assert.Equal("1234.02.005", C(mG, "lblSoftwareNumber").Text)
        Assert.Equal("654321", C(mG, "lblSerialNumberSensor").Text)
        ' active program fault (bit 2 of 56) yellow, saved defect (bit 1 of 58) with the saved mark
        Assert.Equal(Color.Yellow, C(mG, "picErrComActProgramFault").BackColor)
        Assert.Same(CType(C(mG, "picErrSavLegend"), PictureBox).Image, CType(C(mG, "picErrComActO2MeasurementDefect"), PictureBox).Image)
        Assert.Equal(Color.White, C(mG, "picErrComActO2ValueOutOfRange").BackColor)
        ' alarm: LEDs red, relay alarm 1 switched (0) red
        Show(Tel(&H6D, 54, 1))
        Assert.Equal(Color.Red, C(mG, "picLEDAlarm").BackColor)
        Assert.Equal(Color.Red, C(mG, "lblRelayAlarm1").BackColor)
        ' a start-up time over 32767 is rejected: values stay, the title is the bare name
        Show(Tel(1900, 19, 2, 40000, 52, 2))
        Assert.Equal("OXY·SENS", mG.Text)
        Assert.Equal("20.9 Vol%", C(mG, "lblO2Level").Text)
    End Sub

    <Fact>
    Public Sub Rules_ModelTable_AndDecoderRejections()
        For Each r In {"90,100,ODP-C2-5", "90,20,ODP-C2-5", "120,100,ODP-C2-2", "120,20,ODP-C2-4", "130,100,ODP-C2-1", "130,20,ODP-C2-3", "130,50,ODP-C2-x", "110,20,ODP-C2-x"}
            Dim p = r.Split(","c)
            Show(Tel(CInt(p(0)), 41, 1, CInt(p(1)), 39, 1))
            Assert.Equal(p(2), M(Dat(), "DeviceType"))
        Next
        Assert.Equal("OxySensODP_C2", M(Dat(), "DeviceSaveName"))
        Dim dec = Dat().GetType().GetMethod("DataDecoder", BF)
        Assert.Equal(0, dec.Invoke(Dat(), {Tel(32767, 52, 2)}))
        Assert.Equal(-1, dec.Invoke(Dat(), {Tel(32768, 52, 2)}))
        Assert.Equal(-1, dec.Invoke(Dat(), {Tel().Take(71).ToArray()}))
        Assert.Equal(-1, dec.Invoke(Dat(), New Object() {Nothing}))
    End Sub

    <Fact>
    Public Sub File_Load_Save_Autosave_Close()
        MakeDesktopFolder()
        ' live telegram: autosaved under save name, serial and date, in the format Load reads back
        Show(Tel(1750, 19, 2), "")
        Dim sAuto = Path.Combine(mDir, "OxySensODP_C2_123456_" & Now.ToString("yyyyMMdd") & ".di4")
        Assert.True(File.Exists(sAuto))
        Show(Tel())
        Run(mMain, "LoadDeviceDataFile", sAuto)
        Application.DoEvents()
        Assert.Equal("17.5 Vol%", C(mG, "lblO2Level").Text)
        Assert.EndsWith("[" & Path.GetFileName(sAuto) & "]", mG.Text)
        ' Save with the dialog: the file name typed, then the message telling where
        Dim sSave = Path.Combine(mDir, "saved.di4")
        Modal(Sub() Click(mG, "MnuSaveToolStripMenuItem"),
              New Action(Of Form)(Sub(f)
                                      AllOf(f).OfType(Of ComboBox)().First(Function(x) x.Text.StartsWith("OxySens")).Text = sSave
                                      AllOf(f).OfType(Of Button)().First(Function(x) x.Text = "Save").PerformClick()
                                  End Sub), "OK")
        Assert.Contains(sSave, mSeen.Last())
        Assert.Equal(File.ReadAllText(sAuto), File.ReadAllText(sSave))
        ' File > Close and closing the window end the program through frmMain.CloseProgram
        Dim iClosing = 0
        AddHandler mMain.FormClosing, Sub(s, e)
                                          iClosing += 1 : e.Cancel = True
                                      End Sub
        Dim h = mMain.Handle
        SetM(mMain, "mblnCloseDisplayOnly", False)
        Click(mG, "MnuCloseToolStripMenuItem")
        Assert.Equal(1, iClosing)
        mG.Close()
        Assert.Equal(2, iClosing)
    End Sub

    <Fact>
    Public Sub Report_CommentThenRtx()
        Show(Tel())
        Dim asLines() As String = Nothing
        Modal(Sub() Click(mG, "MnuCreateToolStripMenuItem"),
              New Action(Of Form)(Sub(f)
                                      C(f, "txtComment1").Text = "Line one"
                                      CType(f.AcceptButton, Button).PerformClick()
                                  End Sub),
              New Action(Of Form)(Sub(f)
                                      asLines = CType(M(f, "masLines"), String())
                                      f.Close()
                                  End Sub))
        Assert.Equal("Line one", asLines(0))
        Assert.Contains(asLines, Function(l) l IsNot Nothing AndAlso l.EndsWith("12.0 Vol%"))
        Assert.Contains(asLines, Function(l) l = "OXY·SENS ODP-C2-4F_BOLD")
    End Sub

    <Fact>
    Public Sub Settings_Port_Language_Temperature()
        Show(Tel())
        Modal(Sub() Click(mG, "MnuCOMPortToolStripMenuItem"), "Cancel")
        Assert.Equal("frmDialogPorts", mSeen.Last().Split("|"c)(1))
        Modal(Sub() Click(mG, "MnuLanguageToolStripMenuItem"),
              New Action(Of Form)(Sub(f)
                                      ' the display's filter marks Polish (4) not available
                                      Assert.True(C(f, "PictureBox04na").Visible And C(f, "PictureBox02").Visible)
                                      f.Close()
                                  End Sub))
        Click(mG, "MnuFahrenheitToolStripMenuItem")
        Assert.Equal("77.0 °F", C(mG, "lblTemperature").Text)
        Dim st = mAsm.GetType("DIAG4.My.MySettings").GetProperty("Default", BF).GetValue(Nothing, Nothing)
        Assert.Equal(1, CInt(M(st, "Temperature")))
        Show(Tel(2600, 50, 2))
        Assert.Equal("78.8 °F", C(mG, "lblTemperature").Text)
        Click(mG, "MnuCelsiusToolStripMenuItem")
        Assert.Equal("26.0 °C", C(mG, "lblTemperature").Text)
        Assert.Equal(0, CInt(M(st, "Temperature")))
    End Sub

    <Fact>
    Public Sub Help_Info_HelpMenu_ClickForHelp()
        Show(Tel())
        Modal(Sub() Click(mG, "MnuInfoToolStripMenuItem"))
        Assert.Equal("frmDialogInfo", mSeen.Last().Split("|"c)(1))
        ' no help pages here: each way ends in frmMain.ShowHelp's "not found" message
        Dim sNotFound = "|" & CType(F("frmMainText"), Form).Controls.Find("Label44", True)(0).Text
        Modal(Sub() Click(mG, "MnuHelpToolStripMenuItem1"))
        Modal(Sub() Click(mG, "lblTemperature"))
        Modal(Sub() Click(mG, "picErrComActProgramFault"))
        Assert.Equal(3, mSeen.Skip(1).Count(Function(s) s.EndsWith(sNotFound)))
    End Sub

    <Fact>
    Public Sub ResetMessages_SendsCommand()
        Show(Tel())
        Dim sPort = Port()
        Click(mG, "btnMessagesReset")
        Assert.Equal(New Byte() {2, 2, 22, 2, 0, &H1C}, File.ReadAllBytes(sPort))
    End Sub

#Region "Proof test"

    Private mP As Form

    ''' <summary>Opens the proof test (its introduction answered) and starts it with test gas 10.0 (below the threshold 12.0).</summary>
    Private Sub OpenAndStart()
        Show(Tel())
        Modal(Sub() Click(mG, "MnuProoftestToolStripMenuItem"))
        mP = F("frmGsOsaProof")
        C(mP, "txtNameTester").Text = "Tester"
        C(mP, "txtO2TestGas").Text = "10.0"
        Modal(Sub() Click(mP, "btnStart"))
    End Sub

    ''' <summary>A whole test: 20 stable samples, the fall, 120 settling samples at the final level
    ''' with the relays as given, then the evaluation; before runs ahead of it.</summary>
    Private Sub RunTest(iFinal As Integer, b54 As Integer, Optional before As Action = Nothing)
        OpenAndStart()
        For i = 1 To 20 : Show(Tel()) : Next
        For Each o In {1900, 1500, 1200, 1140} : Show(Tel(o, 19, 2, &H41, 54, 1)) : Next
        For i = 1 To 120 : Show(Tel(iFinal, 19, 2, b54, 54, 1)) : Next
        If before IsNot Nothing Then before()
        Modal(Sub() Show(Tel(iFinal, 19, 2, b54, 54, 1)))
    End Sub

    Private Function Passed() As Boolean
        Assert.NotEqual(C(mP, "fraResultSuccess").Visible, C(mP, "fraResultFail").Visible)
        Return C(mP, "fraResultSuccess").Visible
    End Function

    <Fact>
    Public Sub ProofTest_Passes_Protocol_Restart_Close()
        RunTest(1010, &H61)
        Assert.True(Passed())
        Assert.True(mSeen.Last().StartsWith("Proof test completed|"))
        Dim asLines() As String = Nothing
        Modal(Sub() Click(mP, "btnCreateProofProtocol"), New Action(Of Form)(Sub(f)
                                                                                 asLines = CType(M(f, "masLines"), String())
                                                                                 f.Close()
                                                                             End Sub))
        Assert.Contains(asLines, Function(l) l IsNot Nothing AndAlso l.Contains("Tester"))
        Assert.Contains(asLines, Function(l) l IsNot Nothing AndAlso l.EndsWith(C(mP, "lblResultSuccess").Text & "F_BOLD"))
        Click(mP, "btnRestartTest")
        Assert.True(C(mP, "fraUserInput").Enabled)
        Assert.False(C(mP, "fraResultSuccess").Visible)
        ' Close asks first while no protocol was made: No keeps it open, Yes closes
        Modal(Sub() Click(mP, "btnClose"), "No")
        Assert.True(mP.Visible)
        Modal(Sub() Click(mP, "btnClose"), "Yes")
        Assert.False(CBool(M(mG, "gblnProoftestIsOpen")))
        Assert.True(mP.IsDisposed)
    End Sub

    <Fact>
    Public Sub Rules_ProofTest_Fails_T90TooSlow_LevelOutOfTolerance_RelayStillSwitched()
        ' the final level 0.5 Vol% below the test gas
        RunTest(950, &H61)
        Assert.False(Passed())
        Assert.Equal(Color.Yellow, C(mP, "lblSensorTolerance").BackColor)
        Modal(Sub() Click(mP, "btnClose"), "Yes")
        ' relay alarm 1 back at rest (1) at the end
        RunTest(1010, &H63)
        Assert.False(Passed())
        Assert.Equal(Color.Yellow, C(mP, "lblRelayStates").BackColor)
        Assert.Equal(Color.White, C(mP, "lblSensorTolerance").BackColor)
        Modal(Sub() Click(mP, "btnClose"), "Yes")
        ' T90 reached 30 s after the start of the fall: the sample times moved back
        RunTest(1010, &H61, Sub()
                                Dim a = CType(M(mP, "maO2Data"), Array)
                                For i = 1 To 20
                                    Dim o As ValueType = CType(a.GetValue(i), ValueType), fi = o.GetType().GetField("lngTime", BF)
                                    fi.SetValue(o, CLng(fi.GetValue(o)) - 300000000L) : a.SetValue(o, i)
                                Next
                            End Sub)
        Assert.False(Passed())
        Assert.Equal(Color.Yellow, C(mP, "lblT90Difference").BackColor)
    End Sub

    <Fact>
    Public Sub Rules_ProofTest_StartChecks_Cancel_Watchdog()
        Show(Tel(&H4D, 54, 1))
        Modal(Sub() Click(mG, "MnuProoftestToolStripMenuItem"))
        mP = F("frmGsOsaProof")
        C(mP, "txtNameTester").Text = "Tom"
        C(mP, "txtO2TestGas").Text = "12.5"
        Modal(Sub() Click(mP, "btnStart"))
        ' short name, gas not below the threshold, relay alarm 1 switched
        Dim s = mSeen.Last()
        For Each n In {8, 10, 11}
            Assert.Contains(CType(F("frmGsOsaText"), Form).Controls.Find("Label" & n, True)(0).Text, s)
        Next
        Assert.Equal(Color.Yellow, C(mP, "txtNameTester").BackColor)
        Assert.True(C(mP, "fraUserInput").Enabled)
        Modal(Sub() Click(mP, "btnClose"), "Yes")
        ' a valid start, then Cancel
        OpenAndStart()
        Assert.False(C(mP, "fraUserInput").Enabled)
        Click(mP, "btnCancel")
        Assert.True(C(mP, "fraUserInput").Enabled)
        ' the watchdog: no data for over 1.8 s resets the running test
        Modal(Sub() Click(mP, "btnStart"))
        Show(Tel())
        Assert.False(C(mP, "fraUserInput").Enabled)
        Modal(Sub()
                  Dim t = Now.AddSeconds(3)
                  While Now < t : Application.DoEvents() : Threading.Thread.Sleep(20) : End While
              End Sub)
        Assert.True(mSeen.Last().EndsWith("|" & CType(F("frmGsOsaText"), Form).Controls.Find("Label34", True)(0).Text))
        Assert.True(C(mP, "fraUserInput").Enabled)
    End Sub

#End Region

End Class
