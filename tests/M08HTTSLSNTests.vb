Imports System.Reflection
Imports M08HTTSLSN
Imports Xunit

''' <summary>
''' 006_M08HTTSLSN through clsM08HTTSLSNMain as frmMain drives it (New, DisplayShow, ParamIn, DataIn).
''' Telegrams follow the layout in clsM08HTTSLSNData.DataDecoder's doc comment.
''' </summary>
Public Class M08HTTSLSNTests
    Implements IDisposable

    ''' <summary>
    ''' BF reaches both private and public instance members, so Rec can call Object.MemberwiseClone
    ''' (which is protected) and the tests can read the form's private control fields.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The payload starts right after the four header bytes 02 FF 01 23, so every mainboard field
    ''' in Tg is written as an offset from P.
    ''' </summary>
    Private Const P As Integer = 4        ' device number in an extended frame
    ''' <summary>
    ''' Worked: D0 = 4 + 41 = 45, so block 1 spans 45..169 and block 2 spans 170..294. The seven
    ''' stamp bytes then begin at 295, which is exactly where Tg copies them.
    ''' </summary>
    Private Const D0 As Integer = P + 41  ' detector block 1, block 2 at D0 + 125
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own main object, display
    ''' form and event log.
    ''' </summary>
    Private ReadOnly mMain As New clsM08HTTSLSNMain
    Private ReadOnly mForm As Form
    ''' <summary>
    ''' Holds events in arrival order under the short names given in New. Last searches it from the
    ''' end, and tests clear it to check that a later step raises nothing.
    ''' </summary>
    Private ReadOnly mLog As New List(Of KeyValuePair(Of String, clsCommonEventArgs))
    ''' <summary>
    ''' Assertions compare against entries of this resource array by index, so expected texts follow
    ''' the resource set rather than fixed strings.
    ''' </summary>
    Private ReadOnly mRes() As String = New CommonRes.clsCommonRes().GetStrings()

    Public Sub New()
        ' Every handler is attached before DisplayShow and ParamIn, so nothing raised while the
        ' display opens or takes its captions is missed.
        AddHandler mMain.evClose, Sub(s, e) Rec("Close", e)
        AddHandler mMain.evLoadFile, Sub(s, e) Rec("Load", e)
        AddHandler mMain.evCOMPort, Sub(s, e) Rec("COM", e)
        AddHandler mMain.evMakeDataTX, Sub(s, e) Rec("TX", e)
        AddHandler mMain.evLanguage, Sub(s, e) Rec("Language", e)
        AddHandler mMain.evSetTemperature, Sub(s, e) Rec("Temp", e)
        AddHandler mMain.evSetUnit, Sub(s, e) Rec("Unit", e)
        AddHandler mMain.evShowRtxReport, Sub(s, e) Rec("Report", e)
        AddHandler mMain.evSaveDiag3File, Sub(s, e) Rec("Save", e)
        AddHandler mMain.evShowInfo, Sub(s, e) Rec("Info", e)
        AddHandler mMain.evShowHelp, Sub(s, e) Rec("Help", e)
        AddHandler mMain.evShowLogger, Sub(s, e) Rec("Logger", e)
        AddHandler mMain.evLogData, Sub(s, e) Rec("Log", e)
        mMain.DisplayShow()
        mMain.ParamIn(Lang())
        ' The form is read from the main object's private mDisplay field after DisplayShow has
        ' run. Every later control lookup goes through this reference.
        mForm = CType(Member(mMain, "mDisplay"), Form)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Some tests close the display themselves, so DisplayClose is only called here while the
        ' form is still alive.
        If Not mForm.IsDisposed Then mMain.DisplayClose()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Records one event under a short name. Arguments that are not clsCommonEventArgs are stored
    ''' as empty args, so Last still finds the event and NotNull checks pass.
    ''' </summary>
    Private Sub Rec(sName As String, e As EventArgs)
        ' the display reuses one args object: keep a copy
        Dim k = If(TypeOf e Is clsCommonEventArgs, GetType(Object).GetMethod("MemberwiseClone", BF).Invoke(e, Nothing), New clsCommonEventArgs)
        ' MemberwiseClone is a shallow copy: arrays such as ByteArray stay the very instances the
        ' display passed. FileMenusAndAutosaveOfLiveTelegrams depends on that with Assert.Same.
        mLog.Add(New KeyValuePair(Of String, clsCommonEventArgs)(sName, CType(k, clsCommonEventArgs)))
    End Sub

    Private Function Last(sName As String) As clsCommonEventArgs
        ' When no event of that name was logged, LastOrDefault returns a default pair whose Value
        ' is Nothing. The Assert.Null checks rely on this.
        Return mLog.LastOrDefault(Function(x) x.Key = sName).Value
    End Function

    Private Function C(sName As String) As Control
        ' Controls are looked up by their field name on the form, so a renamed designer field
        ' breaks the lookup rather than the assertion.
        Return CType(Member(mForm, sName), Control)
    End Function

    Private Function T(sName As String) As String
        Return C(sName).Text
    End Function

    ''' <summary>
    ''' WinForms reports Visible as False for a control whose tab page is not shown, so tests select
    ''' the page before checking visibility on it.
    ''' </summary>
    Private Sub Tab(sName As String)
        CType(C("TabControl1"), TabControl).SelectedTab = CType(C(sName), TabPage)
    End Sub

    Private Sub Click(sName As String)
        ' Raises the protected OnClick, which runs the Click handlers without needing a visible
        ' window or mouse input.
        Raise(Member(mForm, sName), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Top of an alarm mark frame at iPct % (the bargraph geometry depends on the font scaling).</summary>
    Private Function MarkTop(iPct As Integer) As Integer
        Dim g = C("picGraph01")
        ' Pixel row of iPct inside the bargraph, made relative to the alarm line's offset in its
        ' frame. Worked with Top 10, Height 202 and line Top 5 at 75 %: 10 + 201 - 5 - 200 * 0.75
        ' = 56.
        Return CInt(g.Top + g.Height - 1 - C("picAlarmLevelLine01").Top - (g.Height - 2) * iPct / 100)
    End Function

    Private Shared Function Lang() As DataSet
        ' The language set has key column L and text column T. Each "n|text" pair becomes a row
        ' ("Labeln", text); for example "17|°C" gives Label17 = °C.
        Dim t As New DataTable
        t.Columns.Add("L")
        t.Columns.Add("T")
        For Each s In {"2|Datei", "17|°C", "18|°F", "22|s [s]", "36|%", "49|%/m", "50|%/ft", "58|n.v.", "71|min [min]"}
            t.Rows.Add("Label" & s.Split("|"c)(0), s.Split("|"c)(1))
        Next
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Return ds
    End Function

    ''' <summary>aParam: file, culture, temperature, units, logger menu, logger open, brand.</summary>
    Private Shared Function Prm(Optional sFile As String = "", Optional sLog As String = "0") As String()
        ' Temperature "0" and units "1" match the Celsius and metric texts the tests expect first.
        ' The logger menu and logger-open entries share sLog, so passing "1" marks the logger as
        ' open.
        Return {sFile, "1", "0", "1", sLog, sLog, "0"}
    End Function

    Private Shared Sub W16(a() As Byte, i As Integer, v As Integer)
        ' Big-endian. Worked: 4711 = 18 * 256 + 103, so a(i) = 18 and a(i + 1) = 103.
        a(i) = CByte(v >> 8)
        a(i + 1) = CByte(v And 255)
    End Sub

    ''' <summary>
    ''' Stamped extended frame (UBound 303): 02 FF 01 23 payload(291) stamp(7) sum(2). Both detectors:
    ''' smoke 400 of main alarm 800, sensitivity 0.2, chamber and airflow 50 %, 25.5 degC; LSN ready.
    ''' </summary>
    Private Shared Function Tg(dev As Byte, Optional nDet As Byte = 2, Optional edit As Action(Of Byte()) = Nothing) As Byte()
        ' UBound 303 gives 304 bytes: header 0..3, payload 4..294, stamp 295..301, checksum
        ' 302..303.
        Dim a(303) As Byte
        a(0) = 2 : a(1) = &HFF : a(2) = 1 : a(3) = 35
        ' Mainboard software is W16 300 plus bytes 1 and 2, shown as "0300.01.002". a(P + 7) is
        ' the detector count that decides between 3 and 4 tab pages.
        a(P) = dev : W16(a, P + 1, 300) : a(P + 3) = 1 : a(P + 4) = 2 : a(P + 7) = nDet
        a(P + 10) = 40 : a(P + 12) = 2 : a(P + 14) = 2 : a(P + 20) = 8 : a(P + 21) = 8
        ' Flags are 16-bit words: active at P+22/23, saved at P+24/25, valid at P+26/27. &H80 in
        ' the active and valid low bytes is flag 7, which lights the ready indicator; flag 10
        ' lives in a high byte as 4.
        a(P + 23) = &H80 : a(P + 27) = &H80
        For d = 0 To 1
            ' Worked: d = 1 gives o = 45 + 125 = 170, the start of block 2.
            Dim o = D0 + d * 125
            ' Serials are 4711 and 4712. Detector 2's serial is asserted directly, while detector
            ' 1's appears in the autosave file name.
            W16(a, o + 2, 4711 + d)
            ' Software 123 / 5 / 7 is shown as "0123.05.007". a(o + 31) = 10 is the "10 s" alarm
            ' delay. W16 90 at o + 32 is a 90 s fault delay, shown as "1 min 30 s".
            W16(a, o + 4, 123) : a(o + 6) = 5 : a(o + 7) = 7 : a(o + 8) = 3 : a(o + 31) = 10 : W16(a, o + 32, 90)
            ' Smoke 400 against main alarm 800 at sensitivity 200 (shown as 0.2 %/m) is displayed
            ' as 400 / 800 * 0.2 = 0.1 %/m. That is why zeroing o + 39 yields "n.v." later.
            W16(a, o + 37, 400) : W16(a, o + 39, 800) : W16(a, o + 45, 200)
            W16(a, o + 48, 1100) : W16(a, o + 50, 1000) : W16(a, o + 52, 1200) : W16(a, o + 54, 800)
            W16(a, o + 59, 1100) : W16(a, o + 67, 1000) : W16(a, o + 69, 800) : W16(a, o + 71, 1200)
            ' With a(o + 115) = 2 the fault latch box is checked; writing 1 instead clears it and
            ' checks logic sens. a(o + 116) = 1 selects the threshold text mRes(42), and 4 selects
            ' mRes(45).
            a(o + 65) = 125 : a(o + 66) = 128 : a(o + 115) = 2 : a(o + 116) = 1
            ' Alarm, pre-alarm and info marks sit at 100, 75 and 25 percent.
            ' Decoder_AlarmMarksFollowTheDeviceAndItsPercentages checks their positions through
            ' MarkTop.
            a(o + 117) = 100 : a(o + 118) = 75 : a(o + 119) = 25
        Next
        ' edit runs before the stamp and checksum are written, so changed bytes are still covered
        ' by a correct sum.
        If edit IsNot Nothing Then edit(a)
        Dim st() As Byte = {20, 24, 5, 17, 10, 30, 15}
        st.CopyTo(a, 295)
        Dim sum = 0
        ' The sum runs over bytes 0..301, stamp included, and is stored high byte first. Bits
        ' above 16 are dropped by the masks.
        For i = 0 To 301 : sum += a(i) : Next
        a(302) = CByte((sum >> 8) And 255) : a(303) = CByte(sum And 255)
        Return a
    End Function

#End Region

#Region "Jobs"

    <Fact>
    Public Sub DataInDecodesAndShowsTheTelegram()
        mMain.DataIn(Tg(8), Prm(), True)
        Assert.StartsWith("TITANUS TOP·SENS LSNi", mForm.Text)
        ' The expected caption date is built from the same numbers as the stamp bytes in Tg.
        Assert.Contains(New Date(2024, 5, 17, 10, 30, 15).ToString(), mForm.Text)
        Assert.Equal(Format(0.1, "#0.000") & " %/m", T("lblSmokelevel01"))
        Assert.Equal(40, Member(Member(mForm, "mclsGraph01"), "BargraphPercentValue"))
        Assert.Equal(50, Member(Member(mForm, "mclsGraph04"), "BargraphPercentValue"))
        Assert.Equal("50 %", T("lblDetectorState01"))
        Assert.Equal("50 %", T("lblAirFlow02"))
        Assert.Equal(Format(25.5, "#0.0") & " °C", T("lblTemperature01"))
        Assert.Equal(Color.Lime, C("picLEDPower02").BackColor)
        Assert.Equal(Color.Red, C("picLEDAlarmLevel01").BackColor)
        Assert.True(C("lblLSNready01").Visible)
        Assert.Equal(Color.Lime, C("picLEDLSNready01").BackColor)
        ' mRes(42) is the text for threshold option 1, which Tg writes at o + 116.
        Assert.Equal(mRes(42), T("lblAirflowThreshold01"))
        Assert.Equal("10 s", T("lblAlarmDelay01"))
        Assert.Equal("1 min 30 s", T("lblFaultDelay02"))
        Assert.True(CType(C("chkFaultLatch01"), CheckBox).Checked)
        Assert.Equal("4712", T("lblSerialDetector02"))
        Assert.Equal("0123.05.007", T("lblSoftwareDetector01"))
        Assert.Equal("0300.01.002", T("lblSoftwareMainboard01"))
        ' mRes(21) is the valid-receive text; an invalid telegram shows mRes(22) instead.
        Assert.Equal(mRes(21), T("lblLED_RX1"))
    End Sub

    <Fact>
    Public Sub CaptionsFromParamInAndLoad()
        ' "Datei" comes from the Label2 row of Lang, proving that ParamIn texts replace the menu
        ' caption.
        Assert.Equal("Datei", CType(Member(mForm, "MnuFileToolStripMenuItem"), ToolStripItem).Text)
        Assert.Equal(mRes(2), T("TabPage3"))
        Assert.Equal(mRes(54) & " 2", T("TabPage2"))
        Assert.Equal(mRes(13), T("btnResetAlarm02"))
    End Sub

    <Fact>
    Public Sub FileMenusAndAutosaveOfLiveTelegrams()
        Dim tg1 = Tg(8)
        ' The first live telegram (empty file name) is saved at once. BooleanValue False marks the
        ' automatic save, and the name combines detector 1's serial 4711 with today's date.
        mMain.DataIn(tg1, Prm(), True)
        Dim e = Last("Save")
        Assert.False(e.BooleanValue)
        Assert.Equal("LSNi_TTS_4711_" & Format(Now, "yyyyMMdd"), e.StringValue)
        Assert.Same(tg1, e.ByteArray)
        mLog.Clear()
        mMain.DataIn(Tg(8), Prm(), True) ' within the interval: no save
        Assert.Null(Last("Save"))
        ' A manual save sends BooleanValue True and only the name prefix, without serial or date.
        Click("MnuSaveToolStripMenuItem")
        Assert.True(Last("Save").BooleanValue)
        Assert.Equal("LSNi_TTS", Last("Save").StringValue)
        Click("MnuLoadToolStripMenuItem")
        Assert.NotNull(Last("Load"))
        Click("MnuCloseToolStripMenuItem")
        Assert.NotNull(Last("Close"))
        mLog.Clear()
        mMain.DisplayClose() ' closing saves live data
        ' Saving on close uses the same False flag as an autosave.
        Assert.False(Last("Save").BooleanValue)
        Assert.NotNull(Last("Close"))
    End Sub

    <Fact>
    Public Sub ReplayedFileIsNeitherAutosavedNorSavedOnClosing()
        ' A non-empty file name marks a replay; the caption then shows the path in brackets.
        mMain.DataIn(Tg(8), Prm("C:\data\x.di4"), True)
        Assert.Contains("[C:\data\x.di4]", mForm.Text)
        mMain.DisplayClose()
        Assert.Null(Last("Save"))
        Assert.NotNull(Last("Close"))
    End Sub

    <Fact>
    Public Sub ReportAfterCommentDialog()
        ' The comment dialog is modal, so Click blocks until it closes. This WinForms timer ticks
        ' on the UI thread inside the dialog's message loop, finds the dialog among OpenForms,
        ' fills the first comment box and sets DialogResult so Click can return.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "frmReportComment")
                                 If f Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 CType(Member(f, "txtComment1"), TextBox).Text = "Kommentar"
                                 f.DialogResult = DialogResult.OK
                             End Sub
        ' mainboard flag 3 (enclosure door) active and valid, fault LED on
        mMain.DataIn(Tg(8, edit:=Sub(a)
                                     ' &H88 is &H80 (flag 7) plus &H08 (flag 3), set in both the
                                     ' active and valid bytes. a(P + 13) = 2 turns the fault LED
                                     ' on steadily, where 1 makes it blink.
                                     a(P + 23) = &H88 : a(P + 27) = &H88 : a(P + 13) = 2
                                 End Sub), Prm(), True)
        tmr.Start()
        Click("MnuCreateToolStripMenuItem")
        tmr.Dispose()
        Dim e = Last("Report")
        Assert.Equal("LSNi_TTS", e.StringValue2)
        Assert.Equal("Kommentar", e.StringArray(0))
        ' Report entries ending in F_BOLD mark headings. Other lines are tab-separated, with "X"
        ' for active and "-" for not active.
        Assert.Contains("TITANUS TOP·SENS LSNiF_BOLD", e.StringArray)
        Assert.Contains("LSN " & mRes(83) & vbTab & "X", e.StringArray)
        Assert.Contains(mRes(86) & vbTab & "X", e.StringArray)
        Assert.Contains("X" & vbTab & "-" & vbTab & mRes(60), e.StringArray)
    End Sub

    <Fact>
    Public Sub SettingsRaiseEventsAndRedrawUnits()
        mMain.DataIn(Tg(8), Prm(), True)
        Click("MnuCOMPortToolStripMenuItem")
        Assert.NotNull(Last("COM"))
        Click("MnuLanguageToolStripMenuItem")
        ' Pins the exact byte list sent with the language event.
        Assert.Equal(New Byte() {0, 0, 0, 0, 6, 7, 8, 9, 10, 11, 12, 13, 14, 0, 16, 17, 18}, Last("Language").ByteArray)
        Click("MnuFahrenheitToolStripMenuItem")
        ' ByteValue 1 means Fahrenheit. Worked: 25.5 * 9 / 5 + 32 = 77.9, hence the "77" prefix.
        Assert.Equal(1, Last("Temp").ByteValue)
        Assert.StartsWith("77", T("lblTemperature01"))
        Assert.EndsWith(" °F", T("lblTemperature01"))
        Click("MnuCelsiusToolStripMenuItem")
        Assert.Equal(0, Last("Temp").ByteValue)
        Assert.Equal(Format(25.5, "#0.0") & " °C", T("lblTemperature02"))
        Click("MnuImperialToolStripMenuItem")
        ' IntegerValue 2 is imperial and 1 is metric; the smoke level changes from %/m to %/ft
        ' accordingly.
        Assert.Equal(2, Last("Unit").IntegerValue)
        Assert.EndsWith(" %/ft", T("lblSmokelevel01"))
        Click("MnuMetricToolStripMenuItem")
        Assert.Equal(1, Last("Unit").IntegerValue)
        Assert.Equal(Format(0.2, "#0.000") & " %/m", T("lblSensitivity01"))
        ' The top scale label of graph 1 repeats the sensitivity text.
        Assert.Equal(T("lblSensitivity01"), T("lblGraph01_10"))
        Assert.Equal(Format(0.1, "#0.000") & " %/m", T("lblSmokelevel01"))
        ' Worked: with main alarm 0 the smoke ratio 400 / 0 is not a number, so the display shows
        ' the Label58 text "n.v.".
        mMain.DataIn(Tg(8, edit:=Sub(a) W16(a, D0 + 39, 0)), Prm(), True) ' no main alarm count: NaN
        Click("MnuMetricToolStripMenuItem")
        Assert.Equal("n.v.", T("lblSmokelevel01"))
    End Sub

    <Fact>
    Public Sub InfoAndHelp()
        mMain.DataIn(Tg(8), Prm(), True)
        Click("MnuInfoToolStripMenuItem")
        Assert.Equal("TITANUS TOP·SENS LSNi", Last("Info").StringValue)
        Click("MnuHelpToolStripMenuItem1")
        Assert.Equal("index", Last("Help").StringValue)
        ' IntegerValue carries the device number and IntegerValue2 carries 1.
        Assert.Equal(8, Last("Help").IntegerValue)
        Assert.Equal(1, Last("Help").IntegerValue2)
        Click("picGauge01")
        ' Clicking a control sends that control's own topic string, compared here as it stands.
        Assert.Equal("878490251", Last("Help").StringValue)
        mMain.DataIn(Tg(20), Prm(), True) ' 20 and 21 use 9's pages
        Click("picGraph04")
        ' Although the telegram is from device 20, help reports device 9.
        Assert.Equal(9, Last("Help").IntegerValue)
        Assert.Equal("212472459", Last("Help").StringValue)
    End Sub

    <Fact>
    Public Sub ResetCommandsWithoutCrc()
        mMain.DataIn(Tg(28), Prm(), True)
        Click("btnResetAlarm01")
        ' A TX payload is {device, command}: both detectors' reset buttons send command 1, and the
        ' messages reset sends 2. BooleanValue False means no CRC is added.
        Assert.Equal(New Byte() {28, 1}, Last("TX").ByteArray)
        Assert.False(Last("TX").BooleanValue)
        mLog.Clear()
        Click("btnResetAlarm02")
        Assert.Equal(New Byte() {28, 1}, Last("TX").ByteArray)
        Click("btnMessagesReset")
        Assert.Equal(New Byte() {28, 2}, Last("TX").ByteArray)
    End Sub

    <Fact>
    Public Sub PaintHandlersAndTimers()
        mMain.DataIn(Tg(8, edit:=Sub(a) a(P + 13) = 1), Prm(), True) ' fault LED blinking
        Dim rx = Member(mForm, "tmrLED_RX")
        ' The telegram lights the RX LED; one tick turns it white and stops the timer, so each
        ' telegram shows for a single timer period.
        Assert.Equal(Color.Lime, C("picLED_RX").BackColor)
        Raise(rx, "OnTick", EventArgs.Empty)
        Assert.Equal(Color.White, C("picLED_RX").BackColor)
        Assert.False(CType(rx, Timer).Enabled)
        Dim seen As New HashSet(Of Color)
        ' Two blink ticks must produce both colours; the set ignores which phase comes first.
        For i = 1 To 2
            Raise(Member(mForm, "tmrBlink"), "OnTick", EventArgs.Empty)
            seen.Add(C("picLEDFault02").BackColor)
        Next
        ' Sorting by Color.Name puts White before Yellow whatever the start phase.
        Assert.Equal({Color.White, Color.Yellow}, seen.OrderBy(Function(x) x.Name))
        For Each n In {"01", "02", "03", "04"}
            ' Setting Top to 0 first proves that the Paint handler itself places the 100 % label 7
            ' pixels above the graph's top.
            C("lblGraph" & n & "_10").Top = 0
            Paint(C("fraGraph" & n))
            Assert.Equal(C("picGraph" & n).Top - 7, C("lblGraph" & n & "_10").Top)
        Next
        ' Graph 4 has a percent scale, while graph 3 shows bare numbers.
        Assert.Equal("100 %", T("lblGraph04_10"))
        Assert.Equal("50 %", T("lblGraph02_5"))
        Assert.Equal("5", T("lblGraph03_5"))
        For Each n In {"01", "02"}
            ' Gauge labels are placed the same way: the 50 % row is Top + Height - 1 - (Height -
            ' 2) / 2, and the label sits 7 above it.
            C("lblGauge" & n & "_1").Top = 0
            Paint(C("fraGauge" & n))
            Dim g = C("picGauge" & n)
            Assert.Equal(CInt(g.Top + g.Height - 1 - (g.Height - 2) / 2) - 7, C("lblGauge" & n & "_1").Top) ' 50 % mark
            Paint(C("picGauge" & n))
        Next
        For Each n In {"02", "03", "04"}
            Paint(C("picGraph" & n))
        Next
    End Sub

    <Fact>
    Public Sub LoggerWhileOpen()
        ' With the logger open, each telegram raises Log with 40 column names and 40 values. The
        ' first value is the 0.1 smoke level.
        mMain.DataIn(Tg(8), Prm(sLog:="1"), True)
        Dim e = Last("Log")
        Assert.Equal("LSNi_TTS2", e.StringValue2)
        Assert.Equal(40, e.StringArray.Length)
        Assert.Equal(40, e.StringArray2.Length)
        Assert.Equal(Format(0.1, "#0.000"), e.StringArray2(0))
        Click("MnuLoggerShowToolStripMenuItem")
        Assert.NotNull(Last("Logger"))
        mLog.Clear()
        ' Once the logger is closed again, the same telegram raises no Log event.
        mMain.DataIn(Tg(8), Prm(), True)
        Assert.Null(Last("Log"))
    End Sub

#End Region

#Region "Decoder rules"

    <Fact>
    Public Sub Decoder_OneOrTwoDetectors()
        Dim tabs = CType(C("TabControl1"), TabControl)
        mMain.DataIn(Tg(8, 1), Prm(), True)
        ' One detector gives 3 pages because the second detector's page is removed.
        Assert.Equal(3, tabs.TabPages.Count)
        mMain.DataIn(Tg(8, 2), Prm(), True)
        Assert.Equal(4, tabs.TabPages.Count)
        ' The second detector's page returns at index 1, not at the end.
        Assert.Same(C("TabPage2"), tabs.TabPages(1))
        ' This resets to 3 pages before the flag case, so the final count of 4 proves that the
        ' flag alone brought the page back.
        mMain.DataIn(Tg(8, 1), Prm(), True)
        ' one detector, but mainboard flag 1 (detector 2 communication) active and valid
        mMain.DataIn(Tg(8, 1, Sub(a)
                                  ' Value 2 is bit 1, i.e. flag 1, set in both the active and
                                  ' valid low bytes.
                                  a(P + 23) = 2 : a(P + 27) = 2
                              End Sub), Prm(), True)
        Assert.Equal(4, tabs.TabPages.Count)
    End Sub

    <Fact>
    Public Sub Decoder_FunctionBitsAndAirflowLimit()
        mMain.DataIn(Tg(8, edit:=Sub(a)
                                     a(D0 + 115) = 1 : a(D0 + 116) = 4   ' logic sens on, very large
                                     a(D0 + 125 + 8) = 1                  ' detector 2: no airflow
                                 End Sub), Prm(), True)
        Assert.True(CType(C("chkLogicSens01"), CheckBox).Checked)
        Assert.False(CType(C("chkFaultLatch01"), CheckBox).Checked)
        Assert.True(CType(C("chkFaultLatch02"), CheckBox).Checked)
        ' mRes(45) is the threshold text for option 4.
        Assert.Equal(mRes(45), T("lblAirflowThreshold01"))
        Assert.True(C("fraAirFlow01").Visible)
        Tab("TabPage2")
        Assert.True(C("fraSmokelevel02").Visible)
        Assert.False(C("fraAirFlow02").Visible)
        Tab("TabPage3")
        Assert.True(C("lblErrAirflowLimit01").Visible)
        Assert.False(C("lblErrAirflowLimit02").Visible)
    End Sub

    <Fact>
    Public Sub Decoder_AlarmMarksFollowTheDeviceAndItsPercentages()
        mMain.DataIn(Tg(8), Prm(), True)
        ' The 100 % alarm mark sits at the very top of its frame.
        Assert.Equal(0, C("fraAlarmLevel01").Top)        ' 100 %
        Assert.Equal(MarkTop(75), C("fraAlarmPreLevel02").Top)
        Assert.Equal(MarkTop(25), C("fraAlarmInfoLevel01").Top)
        Assert.True(C("fraAlarmInfoLevel01").Visible)
        ' Device 20 keeps the pre-alarm mark but hides the info mark; device 9 hides the pre-alarm
        ' mark too and uses another model caption.
        mMain.DataIn(Tg(20), Prm(), True)
        Assert.True(C("fraAlarmPreLevel01").Visible)
        Assert.False(C("fraAlarmInfoLevel01").Visible)
        mMain.DataIn(Tg(9), Prm(), True)
        Assert.StartsWith("TITANUS PRO·SENS LSNi", mForm.Text)
        Assert.False(C("fraAlarmPreLevel01").Visible)
        Assert.True(C("fraAlarmLevel01").Visible)
    End Sub

    <Fact>
    Public Sub Decoder_ErrorFlagsActiveSavedValid()
        mMain.DataIn(Tg(8, edit:=Sub(a)
                                     a(P + 23) = 4 : a(P + 25) = 8 : a(P + 27) = 12 ' flag 2 active, 3 saved, both valid
                                     a(P + 22) = 4 : a(P + 24) = 4                   ' flag 10 active / saved, not valid
                                     a(D0 + 11) = 1 : a(D0 + 12) = 2                 ' detector 1: fault active, program fault saved
                                     a(D0 + 125 + 11) = 4                            ' detector 2: dusty active
                                 End Sub), Prm(), True)
        Assert.False(C("lblLSNready01").Visible) ' flag 7 not valid
        Tab("TabPage3")
        ' The saved-legend image reference identifies indicators that show a saved-only flag.
        Dim saved = CType(C("picErrSavLegend"), PictureBox).Image
        Assert.True(C("picErrMainboardComFault").Visible)
        ' A flag that is active and valid gets a yellow background.
        Assert.Equal(Color.Yellow, C("picErrMainboardComFault").BackColor)
        Dim ce = CType(C("picErrMainboardCommonError"), PictureBox)
        Assert.True(ce.Visible)
        ' Flag 3 is saved (P+25 = 8) and valid (bit 3 of P+27 = 12) but not active, so it shows a
        ' white background carrying the legend image.
        Assert.Equal(Color.White, ce.BackColor)
        Assert.Same(saved, ce.Image)
        ' Flag 10 is active and saved but not valid, so its indicator stays hidden.
        Assert.False(C("picErrMainboardWrongSens01").Visible)
        Assert.Equal(Color.Yellow, C("picErrDetectorFault01").BackColor)
        Assert.Same(saved, CType(C("picErrProgramFault01"), PictureBox).Image)
        Assert.Equal(Color.White, C("picErrDetectorDusty01").BackColor)
        Assert.Equal(Color.Yellow, C("picErrDetectorDusty02").BackColor)
    End Sub

    <Fact>
    Public Sub Decoder_InvalidTelegramShowsTheInvalidView()
        mMain.DataIn(Tg(8), Prm(), True)
        Dim a = Tg(8)
        ReDim Preserve a(200) ' detector block 2 cut off
        ' Worked: 201 bytes remain, but block 2 alone needs bytes 170..294, so the frame is
        ' rejected.
        mMain.DataIn(a, Prm(), True)
        Assert.False(C("TabControl1").Visible)
        Assert.Equal(mRes(22), T("lblLED_RX1"))
        Assert.Equal(Color.Yellow, C("picLED_RX").BackColor)
        ' The caption keeps the model name but loses the stamp.
        Assert.Equal("TITANUS TOP·SENS LSNi", mForm.Text)
    End Sub

#End Region

End Class
