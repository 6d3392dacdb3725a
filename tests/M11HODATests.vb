Imports System.Reflection
Imports M11HODA
Imports Xunit

''' <summary>
''' 007_M11HODA through clsM11HODAMain as frmMain drives it (New, DisplayShow, ParamIn, DataIn).
''' Telegrams follow the layout in clsM11HODAData.DataDecoder's doc comment.
''' </summary>
Public Class M11HODATests
    Implements IDisposable

    ''' <summary>
    ''' BF covers private and public instance members, for MemberwiseClone, OnClick, OnTick and
    ''' private form fields.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' xUnit creates one instance per test, so each test has its own main object, form and log.
    ''' </summary>
    Private ReadOnly mMain As New clsM11HODAMain
    Private ReadOnly mForm As Form
    Private ReadOnly mLog As New List(Of KeyValuePair(Of String, clsCommonEventArgs))
    ''' <summary>
    ''' Expected texts are read from the resource array by index rather than written as literals.
    ''' </summary>
    Private ReadOnly mRes() As String = New CommonRes.clsCommonRes().GetStrings()

    Public Sub New()
        ' Handlers are attached before DisplayShow and ParamIn so no event raised while the
        ' display opens is missed. The DTR event is specific to this display.
        AddHandler mMain.evClose, Sub(s, e) Rec("Close", e)
        AddHandler mMain.evLoadFile, Sub(s, e) Rec("Load", e)
        AddHandler mMain.evCOMPort, Sub(s, e) Rec("COM", e)
        AddHandler mMain.evMakeDataTX, Sub(s, e) Rec("TX", e)
        AddHandler mMain.evLanguage, Sub(s, e) Rec("Language", e)
        AddHandler mMain.evSetTemperature, Sub(s, e) Rec("Temp", e)
        AddHandler mMain.evSetDTRState, Sub(s, e) Rec("DTR", e)
        AddHandler mMain.evShowRtxReport, Sub(s, e) Rec("Report", e)
        AddHandler mMain.evSaveDiag3File, Sub(s, e) Rec("Save", e)
        AddHandler mMain.evShowInfo, Sub(s, e) Rec("Info", e)
        AddHandler mMain.evShowHelp, Sub(s, e) Rec("Help", e)
        AddHandler mMain.evShowLogger, Sub(s, e) Rec("Logger", e)
        AddHandler mMain.evLogData, Sub(s, e) Rec("Log", e)
        mMain.DisplayShow()
        mMain.ParamIn(Lang())
        ' The form is taken from the main object's private mDisplay field once DisplayShow has
        ' created it.
        mForm = CType(Member(mMain, "mDisplay"), Form)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skips DisplayClose when a test has already closed the form.
        If Not mForm.IsDisposed Then mMain.DisplayClose()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Non-clsCommonEventArgs events are logged as empty args so that Last still finds them.
    ''' </summary>
    Private Sub Rec(sName As String, e As EventArgs)
        ' the display reuses one args object: keep a copy
        Dim k = If(TypeOf e Is clsCommonEventArgs, GetType(Object).GetMethod("MemberwiseClone", BF).Invoke(e, Nothing), New clsCommonEventArgs)
        ' The clone is shallow, so ByteArray stays the instance the display passed; the autosave
        ' test checks this with Assert.Same.
        mLog.Add(New KeyValuePair(Of String, clsCommonEventArgs)(sName, CType(k, clsCommonEventArgs)))
    End Sub

    Private Function Last(sName As String) As clsCommonEventArgs
        ' An unknown name returns Nothing through the default pair's Value, which Assert.Null
        ' relies on.
        Return mLog.LastOrDefault(Function(x) x.Key = sName).Value
    End Function

    Private Function C(sName As String) As Control
        Return CType(Member(mForm, sName), Control)
    End Function

    Private Function T(sName As String) As String
        Return C(sName).Text
    End Function

    Private Sub Click(sName As String)
        ' Looks the member up by name and invokes its protected OnClick, firing Click handlers
        ' without a visible window.
        Member(mForm, sName).GetType().GetMethod("OnClick", BF).Invoke(Member(mForm, sName), New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Lang() As DataSet
        Dim t As New DataTable
        t.Columns.Add("L")
        t.Columns.Add("T")
        ' Each "n|text" pair becomes row ("Labeln", text). The unit labels are absent here because
        ' no unit switch is tested.
        For Each s In {"2|Datei", "17|°C", "18|°F", "22|s [s]", "36|%", "58|n.v.", "71|min [min]"}
            t.Rows.Add("Label" & s.Split("|"c)(0), s.Split("|"c)(1))
        Next
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Return ds
    End Function

    ''' <summary>aParam as frmMain builds it: file, culture, temperature, units, logger menu, logger open, brand.</summary>
    Private Shared Function Prm(Optional sFile As String = "", Optional sLog As String = "0") As String()
        ' The logger menu and logger-open entries share sLog, so passing "1" marks the logger as
        ' open.
        Return {sFile, "1", "0", "1", sLog, sLog, "0"}
    End Function

    Private Shared Sub W16(a() As Byte, i As Integer, v As Integer)
        ' Big-endian. Worked: 12345 = 48 * 256 + 57, so the bytes are 48 and 57.
        a(i) = CByte((v >> 8) And 255)
        a(i + 1) = CByte(v And 255)
    End Sub

    ''' <summary>
    ''' Stamped short frame (UBound 89): 02 4F payload(79) stamp(7) sum(2). Serial 12345, software
    ''' 0012.03.045, O2 20.90 Vol%, range 10-22, measuring, power LED lit, relay normal, normal
    ''' operation, airflow 350 on set point 200 / limits 100..500 (50 %), 23.5 degC, fault delay 125 s.
    ''' </summary>
    Private Shared Function Tg(dev As Byte, Optional edit As Action(Of Byte()) = Nothing) As Byte()
        ' UBound 89 gives 90 bytes: STX at 0, length 79 at 1, payload 2..80 with the device at 2,
        ' stamp 81..87 and sum 88..89. 2 + 79 = 81 is where the stamp starts.
        Dim a(89) As Byte
        a(0) = 2 : a(1) = 79 : a(2) = dev
        ' Software W16 12 plus bytes 3 and 45 is shown as "0012.03.045".
        W16(a, 5, 12345) : W16(a, 7, 12) : a(9) = 3 : a(10) = 45
        ' 2090 is shown as 20.90. The 91 % bargraph matches 20.9 inside the 10..22 range: (20.9 -
        ' 10) / 12 ≈ 0.908.
        W16(a, 11, 2090) : a(30) = 2 : a(40) = 1 : a(42) = 1 : a(43) = 4
        ' Worked from the summary: 350 on set point 200 with upper limit 500 gives (350 - 200) /
        ' (500 - 200) = 50 %.
        W16(a, 48, 350) : W16(a, 50, 200) : W16(a, 52, 100) : W16(a, 54, 500)
        ' 235 is shown as 23.5 degC, and 125 s as "2 min 5 s".
        W16(a, 56, 235) : W16(a, 65, 125)
        ' edit runs before the stamp and checksum are written, so modified frames still carry a
        ' matching sum.
        If edit IsNot Nothing Then edit(a)
        Dim st() As Byte = {20, 24, 5, 17, 10, 30, 15}
        st.CopyTo(a, 81)
        Dim sum = 0
        ' The sum covers bytes 0..87, stamp included, and is stored high byte first.
        For i = 0 To 87 : sum += a(i) : Next
        a(88) = CByte((sum >> 8) And 255) : a(89) = CByte(sum And 255)
        Return a
    End Function

    ''' <summary>Runs a click that opens frmReportComment and answers it with OK and one comment line.</summary>
    Private Sub ClickThroughComment(sMenu As String)
        ' Click blocks while the modal dialog runs; this UI-thread timer finds the dialog, fills
        ' the first comment box and sets DialogResult so that Click can return.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "frmReportComment")
                                 If f Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 CType(Member(f, "txtComment1"), TextBox).Text = "Kommentar"
                                 f.DialogResult = DialogResult.OK
                             End Sub
        tmr.Start()
        Click(sMenu)
        tmr.Dispose()
    End Sub

#End Region

#Region "Jobs"

    <Fact>
    Public Sub DataInDecodesAndShowsTheTelegram()
        ' a(64) = 8 sets bit 3 of the DIL byte.
        mMain.DataIn(Tg(17, Sub(a) a(64) = 8), Prm(), True)
        Assert.StartsWith("OXY·SENS OA", mForm.Text)
        Assert.Contains(New Date(2024, 5, 17, 10, 30, 15).ToString(), mForm.Text)
        ' The caption ends with the serial number.
        Assert.EndsWith("12345", mForm.Text)
        Assert.Equal("0012.03.045", T("lblSoftware"))
        Assert.Equal(91, Member(Member(mForm, "mclsGraph01"), "BargraphPercentValue"))
        Assert.Equal(Format(20.9, "#0.0") & " %", T("lblO2Level"))
        Assert.True(C("picGraph01").Visible)
        Assert.Equal("10 - 22 %", T("lblO2Range"))
        Assert.Equal(Color.White, C("picO2MeasureOff").BackColor)
        Assert.Equal(Color.Lime, C("picLEDNormalOperation").BackColor)
        Assert.Equal(Color.White, C("picHeatingUp").BackColor)
        Assert.Equal(Color.Lime, C("picLEDPower").BackColor)
        Assert.Equal(Color.White, C("picLEDFault").BackColor)
        Assert.Equal(Color.White, C("lblRelayFault").BackColor)
        Assert.Equal("50 %", T("lblAirFlow01"))
        Assert.Equal(Format(23.5, "#0.0") & " °C", T("lblTemperature"))
        Assert.Equal("2 min 5 s", T("lblFaultDelay"))
        ' mRes(44) is the default airflow threshold text.
        Assert.Equal(mRes(44), T("lblAirflowThreshold"))
        ' DIL bit 3 is shown by the first picture
        Assert.Same(CType(C("picDIL_On"), PictureBox).Image, CType(C("picDIL_0"), PictureBox).Image)
        Assert.Same(CType(C("picDIL_Off"), PictureBox).Image, CType(C("picDIL_3"), PictureBox).Image)
        Assert.True(C("TabControl1").Visible)
        Assert.Equal(3, CType(C("TabControl1"), TabControl).TabPages.Count)
        Assert.Equal(mRes(21), T("lblLED_RX1"))
    End Sub

    <Fact>
    Public Sub CaptionsFromParamInAndLoad()
        Assert.Equal("Datei", CType(Member(mForm, "MnuFileToolStripMenuItem"), ToolStripItem).Text)
        ' The detector 2 menu caption is resource 32 followed by " II".
        Assert.Equal(mRes(32) & " II", CType(Member(mForm, "MnuDetector2ToolStripMenuItem"), ToolStripItem).Text)
        Assert.Equal(mRes(1), T("TabPage1"))
        Assert.Equal(mRes(63), T("fraO2Level"))
        Assert.Equal(mRes(66), T("fraO2Sensor"))
        Assert.Equal(mRes(75), T("lblHeatingUp"))
        Assert.Equal(mRes(77), T("lblErrO2measurementDamaged"))
        Assert.Equal(mRes(68), T("lblErrAirflowMeasurementDamaged"))
        Assert.Equal(mRes(58), T("fraMessagesReset"))
        ' The invalid-receive text is kept in a private field for later telegrams.
        Assert.Equal(mRes(22), Member(mForm, "msLang_ReceiveInvalid"))
    End Sub

    <Fact>
    Public Sub FileMenusAndAutosaveOfLiveTelegrams()
        Dim tg1 = Tg(17)
        ' The first live telegram is saved at once under serial 12345 and today's date, with
        ' BooleanValue False.
        mMain.DataIn(tg1, Prm(), True)
        Dim e = Last("Save")
        Assert.False(e.BooleanValue)
        Assert.Equal("OxySens_12345_" & Format(Now, "yyyyMMdd"), e.StringValue)
        Assert.Same(tg1, e.ByteArray)
        mLog.Clear()
        mMain.DataIn(Tg(17), Prm(), True) ' within the interval: no save
        Assert.Null(Last("Save"))
        Click("MnuSaveToolStripMenuItem")
        Assert.True(Last("Save").BooleanValue)
        Assert.Equal("OxySens", Last("Save").StringValue)
        Click("MnuLoadToolStripMenuItem")
        Assert.NotNull(Last("Load"))
        Click("MnuCloseToolStripMenuItem")
        Assert.NotNull(Last("Close"))
        mLog.Clear()
        mMain.DisplayClose()
        Assert.NotNull(Last("Close"))
    End Sub

    <Fact>
    Public Sub FileTelegramIsNotAutosaved()
        ' For a replayed file the caption ends with the path in brackets, nothing is saved, and
        ' the detector menu is disabled.
        mMain.DataIn(Tg(17), Prm("C:\data\x.di4"), True)
        Assert.EndsWith("[C:\data\x.di4]", mForm.Text)
        Assert.Null(Last("Save"))
        Assert.False(CType(Member(mForm, "MnuDetector1ToolStripMenuItem"), ToolStripItem).Enabled)
    End Sub

    <Fact>
    Public Sub ReportAfterCommentDialog()
        ' Worked: a(45) = 4 is bit 2 of the status word at 44..45, which is the program-fault
        ' entry in the bit map used below.
        mMain.DataIn(Tg(17, Sub(a) a(45) = 4), Prm(), True) ' program fault active
        ClickThroughComment("MnuCreateToolStripMenuItem")
        Dim e = Last("Report")
        Assert.Equal("OxySens", e.StringValue2)
        Assert.Equal("Kommentar", e.StringArray(0))
        Assert.Contains("OXY·SENS OAF_BOLD", e.StringArray)
        Assert.Contains(mRes(63) & vbTab & T("lblO2Level"), e.StringArray)
        Assert.Contains(mRes(16) & vbTab & "50 %", e.StringArray)
        Assert.Contains(mRes(64) & vbTab & "X", e.StringArray)
        ' "X - text" marks an active fault that is not saved; "- - text" marks one that is neither
        ' active nor saved.
        Assert.Contains("X" & vbTab & "-" & vbTab & mRes(49), e.StringArray)
        Assert.Contains("-" & vbTab & "-" & vbTab & mRes(51), e.StringArray)
        ' mRes(36) labels the fault delay line.
        Assert.Contains(mRes(36) & vbTab & "2 min 5 s", e.StringArray)
    End Sub

    <Fact>
    Public Sub SettingsRaiseEvents()
        mMain.DataIn(Tg(17), Prm(), True)
        Click("MnuCOMPortToolStripMenuItem")
        Assert.NotNull(Last("COM"))
        Click("MnuLanguageToolStripMenuItem")
        Assert.Equal(New Byte() {0, 0, 0, 0, 6, 7, 8, 9, 10, 11, 12, 13, 14, 0, 16, 17, 18}, Last("Language").ByteArray)
        Click("MnuFahrenheitToolStripMenuItem")
        Assert.Equal(1, Last("Temp").ByteValue)
        ' Worked: 23.5 * 9 / 5 + 32 = 74.3, hence the "74" prefix.
        Assert.StartsWith("74", T("lblTemperature"))
        Assert.EndsWith(" °F", T("lblTemperature"))
        Click("MnuCelsiusToolStripMenuItem")
        Assert.Equal(0, Last("Temp").ByteValue)
        Assert.Equal(Format(23.5, "#0.0") & " °C", T("lblTemperature"))
        Click("MnuDetector2ToolStripMenuItem")
        ' Choosing detector 2 sends DTR False and checks that menu item; choosing detector 1 sends
        ' DTR True.
        Assert.False(Last("DTR").BooleanValue)
        Assert.True(CType(Member(mForm, "MnuDetector2ToolStripMenuItem"), ToolStripMenuItem).Checked)
        Click("MnuDetector1ToolStripMenuItem")
        Assert.True(Last("DTR").BooleanValue)
    End Sub

    <Fact>
    Public Sub InfoAndHelp()
        mMain.DataIn(Tg(18), Prm(), True)
        Click("MnuInfoToolStripMenuItem")
        Assert.Equal("OXY·SENS OP", Last("Info").StringValue)
        ' StringValue2 carries a version text that starts with V.
        Assert.StartsWith("V", Last("Info").StringValue2)
        Click("MnuHelpToolStripMenuItem1")
        Assert.Equal("index", Last("Help").StringValue)
        ' Help reports the telegram's device number, 18.
        Assert.Equal(18, Last("Help").IntegerValue)
        Assert.Equal(1, Last("Help").IntegerValue2)
        Click("lblErrO2Measurement")
        Assert.Equal("o2_measurement", Last("Help").StringValue)
        Click("picDIL_2")
        ' Each clicked control sends its own topic string, compared as it stands.
        Assert.Equal("873810443", Last("Help").StringValue)
        Click("picGauge01")
        Assert.Equal("212457739", Last("Help").StringValue)
    End Sub

    <Fact>
    Public Sub ResetMessagesWithoutCrc()
        mMain.DataIn(Tg(18), Prm(), True)
        Click("btnMessagesReset")
        ' TX payload {device, 2} is the messages reset, sent without CRC (BooleanValue False).
        Assert.Equal(New Byte() {18, 2}, Last("TX").ByteArray)
        Assert.False(Last("TX").BooleanValue)
    End Sub

    <Fact>
    Public Sub RxLedLitByTelegramAndOffAfterTick()
        mMain.DataIn(Tg(17), Prm(), True)
        Dim tmr = CType(Member(mForm, "tmrLED_RX"), Timer)
        Assert.Equal(Color.Lime, C("picLED_RX").BackColor)
        ' The telegram starts the RX timer; one tick turns the LED white and stops the timer.
        Assert.True(tmr.Enabled)
        tmr.GetType().GetMethod("OnTick", BF).Invoke(tmr, New Object() {EventArgs.Empty})
        Assert.Equal(Color.White, C("picLED_RX").BackColor)
        Assert.False(tmr.Enabled)
    End Sub

    <Fact>
    Public Sub LoggerShowAndDataLogWhileLoggerOpen()
        mMain.DataIn(Tg(17), Prm(), True)
        ' While the logger is closed, telegrams raise no Log event.
        Assert.Null(Last("Log"))
        ' a(44) = 2 is bit 1 of the high byte, i.e. status bit 9, the defect whose log column is
        ' mRes(77).
        mMain.DataIn(Tg(17, Sub(a) a(44) = 2), Prm(sLog:="1"), True) ' O2 measurement defect
        Dim e = Last("Log")
        Assert.Equal("OxySens", e.StringValue2)
        ' LongValue carries the serial number.
        Assert.Equal(12345L, e.LongValue)
        Assert.Equal(e.StringArray.Length, e.StringArray2.Length)
        ' The first logged value is the O2 level with two decimals.
        Assert.Equal(Format(20.9, "#0.00"), e.StringArray2(0))
        Assert.Equal("1", e.StringArray2(Array.IndexOf(e.StringArray, mRes(77) & " [0/1]")))
        Assert.Equal("0", e.StringArray2(Array.IndexOf(e.StringArray, mRes(49) & " [0/1]")))
        Click("MnuLoggerShowToolStripMenuItem")
        Assert.NotNull(Last("Logger"))
    End Sub

#End Region

#Region "Decoder rules"

    <Fact>
    Public Sub Decoder_InvalidTelegramsGiveTheInvalidView()
        Dim bad As New List(Of Byte())
        ' 89 bytes, one short of a full frame.
        Dim shortTg(88) As Byte
        Array.Copy(Tg(17), shortTg, 89)
        bad.Add(shortTg)
        ' A length byte of 78 no longer matches the frame layout.
        bad.Add(Tg(17, Sub(a) a(1) = 78))
        ' Device 19 is not recognised, so the caption falls back to "Unknown".
        bad.Add(Tg(19))
        For Each b In bad
            ' A valid telegram precedes each bad one, so every case must switch the view off
            ' again.
            mMain.DataIn(Tg(17), Prm(), True)
            mMain.DataIn(b, Prm(), True)
            Assert.False(C("TabControl1").Visible)
            Assert.Equal(mRes(22), T("lblLED_RX1"))
            Assert.Equal(Color.Yellow, C("picLED_RX").BackColor)
            Assert.Equal(If(b(2) = 19, "Unknown", "OXY·SENS OA"), mForm.Text)
        Next
    End Sub

    <Fact>
    Public Sub Decoder_PointDetectorDropsAirflowParts()
        ' Device 18 shows 2 pages, hides the airflow and relay frames, and captions the airflow
        ' frame with mRes(14) instead of mRes(15).
        mMain.DataIn(Tg(18), Prm(), True)
        Dim tc = CType(C("TabControl1"), TabControl)
        Assert.Equal(2, tc.TabPages.Count)
        Assert.False(C("fraAirFlow01").Visible)
        Assert.False(C("fraRelays").Visible)
        Assert.Equal(mRes(14), T("fraAirFlow"))
        tc.SelectedTab = CType(C("TabPage2"), TabPage)
        Assert.False(C("picErrAirPressure").Visible)
        Assert.True(C("picErrProgramFault").Visible)
        ' Device 17 brings back the third page and the air pressure indicator.
        mMain.DataIn(Tg(17), Prm(), True)
        Assert.Equal(3, tc.TabPages.Count)
        Assert.True(C("picErrAirPressure").Visible)
        Assert.Equal(mRes(15), T("fraAirFlow"))
    End Sub

    <Fact>
    Public Sub Decoder_StatusWordBitsMapToActiveAndSavedIndicators()
        ' The index is the status bit number; bits 6 and 7 have no indicator and are skipped.
        Dim map = {"picErrAirflowTooLarge", "picErrAirflowTooSmall", "picErrProgramFault", "picErrAirPressure", "picErrAirflowLimit", "picErrAirflowMeasurementDamaged", "", "", "picErrO2Measurement", "picErrO2measurementDamaged"}
        Dim sav = CType(C("picErrSavLegend"), PictureBox).Image
        For bit = 0 To 9
            If map(bit) = "" Then Continue For
            ' A copy of the loop variable is captured by the lambda below.
            Dim b = bit
            ' Each active bit alone must turn exactly its own indicator yellow and leave all
            ' others white.
            mMain.DataIn(Tg(17, Sub(a) W16(a, 44, 1 << b)), Prm(), True)
            For Each n In map.Where(Function(x) x <> "")
                Assert.Equal(If(n = map(b), Color.Yellow, Color.White), C(n).BackColor)
            Next
            ' A saved-only bit shows the legend image on its own indicator with a white
            ' background.
            mMain.DataIn(Tg(17, Sub(a) W16(a, 46, 1 << b)), Prm(), True)
            For Each n In map.Where(Function(x) x <> "")
                Assert.Equal(n = map(b), CType(C(n), PictureBox).Image Is sav)
                Assert.Equal(Color.White, C(n).BackColor)
            Next
        Next
        ' active wins over saved
        mMain.DataIn(Tg(17, Sub(a)
                                W16(a, 44, 4) : W16(a, 46, 4)
                            End Sub), Prm(), True)
        Assert.Equal(Color.Yellow, C("picErrProgramFault").BackColor)
        ' When a bit is both active and saved, the active state is shown and the saved legend is
        ' not.
        Assert.NotSame(sav, CType(C("picErrProgramFault"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub Decoder_RangeModeAndLedBytes()
        mMain.DataIn(Tg(17, Sub(a)
                                ' These bytes move the range, measuring, LED, relay and heating
                                ' fields off their Tg defaults. W16 90 at 67 is the heating-up
                                ' time shown as "90 s".
                                a(30) = 1 : a(40) = 0 : a(41) = 3 : a(42) = 0 : a(43) = 2 : W16(a, 67, 90)
                            End Sub), Prm(), True)
        Assert.Equal(CStr(0.1) & " - 22 %", T("lblO2Range"))
        Assert.Equal(Color.Yellow, C("picO2MeasureOff").BackColor)
        Assert.False(C("picGraph01").Visible)
        Assert.Equal(Color.Yellow, C("picLEDFault").BackColor)
        Assert.Equal(Color.Yellow, C("lblRelayFault").BackColor)
        Assert.Equal(Color.Yellow, C("picHeatingUp").BackColor)
        Assert.Equal(Color.White, C("picLEDNormalOperation").BackColor)
        Assert.StartsWith("90 s", T("lblHeatingUpTime"))
        ' a(30) = 0 selects no range, shown as the Label58 text "n.v.".
        mMain.DataIn(Tg(17, Sub(a) a(30) = 0), Prm(), True)
        Assert.Equal("n.v.", T("lblO2Range"))
    End Sub

#End Region

End Class
