Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports M06HTTS
Imports Xunit

''' <summary>
''' 004_M06HTTS through clsM06HTTSMain as frmMain drives it (New, DisplayShow, ParamIn, DataIn).
''' Telegrams follow the layout in clsM06HTTSData.DataDecoder's doc comment.
''' </summary>
Public Class M06HTTSTests
    Implements IDisposable

    ''' <summary>
    ''' Reflection flags that reach both public and non-public instance members of the display and
    ''' its helpers.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' Extended frames start with 02, FF and a two-byte length, so the payload, and with it the
    ''' device number, begins at index 4.
    ''' </summary>
    Private Const P As Integer = 4      ' device number in an extended frame
    ''' <summary>
    ''' Index 40 is where detector block 1 starts; block 2 follows 73 bytes later (index 113), or
    ''' 117 bytes later (index 157) for devices 12, 16 and 29.
    ''' </summary>
    Private Const D0 As Integer = P + 36 ' detector block 1
    Private ReadOnly mMain As New clsM06HTTSMain
    Private ReadOnly mForm As Form
    ''' <summary>
    ''' Every recorded event in arrival order, keyed by a short name; Last searches it from the end.
    ''' </summary>
    Private ReadOnly mLog As New List(Of KeyValuePair(Of String, clsCommonEventArgs))
    ''' <summary>
    ''' Resource strings by index, which the assertions compare against the captions the display
    ''' sets.
    ''' </summary>
    Private ReadOnly mRes() As String = New CommonRes.clsCommonRes().GetStrings()

    Public Sub New()
        ' All handlers are attached before DisplayShow and ParamIn, so events raised during setup
        ' are recorded as well.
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
        ' The form is read only after DisplayShow, so the field holds the form that call opened.
        mForm = CType(Member(mMain, "mDisplay"), Form)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tests that already called DisplayClose leave a disposed form, and closing it again is
        ' skipped.
        If Not mForm.IsDisposed Then mMain.DisplayClose()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Copies every field into a fresh args object, so the log entry does not change if the sender
    ''' later reuses its args object; arrays are copied by reference, which is what lets Assert.Same
    ''' compare the saved telegram. Args of another type are logged as empty args, so Last still
    ''' finds the entry.
    ''' </summary>
    Private Sub Rec(sName As String, e As EventArgs)
        Dim c = TryCast(e, clsCommonEventArgs)
        Dim k As New clsCommonEventArgs
        If c IsNot Nothing Then k = New clsCommonEventArgs With {.ByteArray = c.ByteArray, .BooleanValue = c.BooleanValue, .ByteValue = c.ByteValue, .IntegerValue = c.IntegerValue, .IntegerValue2 = c.IntegerValue2, .StringValue = c.StringValue, .StringValue2 = c.StringValue2, .StringArray = c.StringArray, .StringArray2 = c.StringArray2}
        mLog.Add(New KeyValuePair(Of String, clsCommonEventArgs)(sName, k))
    End Sub

    Private Function Last(sName As String) As clsCommonEventArgs
        ' Returns the newest entry with that key; with no match LastOrDefault yields a default
        ' pair whose Value is Nothing, which Assert.Null relies on.
        Return mLog.LastOrDefault(Function(x) x.Key = sName).Value
    End Function

    Private Function C(sName As String) As Control
        ' Controls are looked up as fields of the form by name.
        Return CType(Member(mForm, sName), Control)
    End Function

    Private Function T(sName As String) As String
        Return C(sName).Text
    End Function

    Private Sub Click(sName As String)
        ' Raises the control's OnClick through reflection, so the display's click handlers run
        ' without any mouse input.
        Raise(Member(mForm, sName), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Pixel row of pct % on a bargraph or gauge picture, as the display computes it.</summary>
    Private Function Y(sPic As String, pct As Double) As Integer
        Dim pic = C(sPic)
        ' Row Top+Height-1 stands for 0 %, and each percent moves (Height-2)/100 pixels up. For
        ' example, with Top 10 and Height 102, 75 % gives 10+102-1-75 = 36.
        Return CInt(pic.Top + pic.Height - 1 - (pic.Height - 2) / 100 * pct)
    End Function

    Private Shared Function Lang() As DataSet
        ' Caption table: column L holds "Label" plus an id and column T holds the text, e.g.
        ' "Label2" → "Datei", which the caption test expects on the file menu.
        Dim t As New DataTable
        t.Columns.Add("L")
        t.Columns.Add("T")
        For Each s In {"2|Datei", "17|°C", "18|°F", "36|%", "49|%/m", "50|%/ft", "58|n.v."}
            t.Rows.Add("Label" & s.Split("|"c)(0), s.Split("|"c)(1))
        Next
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Return ds
    End Function

    ''' <summary>aParam as frmMain builds it: file, culture, temperature, units, logger menu, logger open, brand.</summary>
    Private Shared Function Prm(Optional sFile As String = "", Optional sLog As String = "0") As String()
        ' An empty file name marks live data, which the display autosaves; sLog fills both the
        ' logger-menu and logger-open entries.
        Return {sFile, "1", "0", "1", sLog, sLog, "0"}
    End Function

    ''' <summary>
    ''' Little-endian 16-bit write: 300 becomes 44 at i and 1 at i+1.
    ''' </summary>
    Private Shared Sub W16(a() As Byte, i As Integer, v As Integer)
        a(i) = CByte(v And 255)
        a(i + 1) = CByte(v >> 8)
    End Sub

    ''' <summary>
    ''' Stamped extended frame: 02 FF L payload stamp(7) sum(2); L = 269 (5, 6) or 273 (12, 16, 29).
    ''' Both detectors: smoke 400 of main alarm 800 (pre 600, info 300), sensitivity 0.2, chamber
    ''' and airflow 50 %, 25.5 degC; detector 2's fault relay in fault.
    ''' </summary>
    Private Shared Function Tg(dev As Byte, Optional nDet As Byte = 2, Optional edit As Action(Of Byte()) = Nothing, Optional iLen As Integer = 0) As Byte()
        ' Devices 12, 16 and 29 use 117-byte detector blocks inside a 273-byte payload; all others
        ' use 73-byte blocks inside 269 bytes.
        Dim big = dev = 12 Or dev = 16 Or dev = 29
        If iLen = 0 Then iLen = If(big, 273, 269)
        ' The array length is iLen+13: a 4-byte header, the payload, 7 stamp bytes and 2 sum
        ' bytes. iLen therefore counts only the payload, which spans indexes 4 to iLen+3.
        Dim a(iLen + 12) As Byte
        ' The frame length is stored high byte first, unlike the little-endian fields inside the
        ' payload; 269 becomes 1 and 13.
        a(0) = 2 : a(1) = &HFF : a(2) = CByte(iLen >> 8) : a(3) = CByte(iLen And 255)
        ' 300 with the bytes 1 and 2 forms the mainboard software "0300.01.002"; P+5 holds the
        ' detector count that Decoder_OneOrTwoDetectors varies.
        a(P) = dev : W16(a, P + 1, 300) : a(P + 3) = 1 : a(P + 4) = 2 : a(P + 5) = nDet
        a(P + 6) = 40 : a(P + 8) = 2 : a(P + 10) = 2 : a(P + 16) = 9
        For d = 0 To 1
            Dim o = D0 + d * If(big, 117, 73)
            ' Serials 4711 and 4712 are written as four little-endian bytes, so detector 2 shows
            ' "4712".
            BitConverter.GetBytes(4711UI + CUInt(d)).CopyTo(a, o)
            ' 123 with 5 and 7 forms the detector software "0123.05.007".
            W16(a, o + 4, 123) : a(o + 6) = 5 : a(o + 7) = 7 : a(o + 8) = 3
            ' The smoke value 400 against main alarm 800, with sensitivity 200 (0.2), gives 0.2 ×
            ' 400 / 800 = 0.1 %/m on devices 5 and 6. The pre-alarm 600 of 800 puts its marker at
            ' 75 %.
            W16(a, o + 37, 400) : W16(a, o + 39, 800) : W16(a, o + 41, 600) : W16(a, o + 43, 300) : W16(a, o + 45, 200)
            W16(a, o + 48, 1100) : W16(a, o + 50, 1000) : W16(a, o + 52, 1200) : W16(a, o + 54, 800)
            W16(a, o + 59, 1100) : W16(a, o + 67, 1000) : W16(a, o + 69, 800) : W16(a, o + 71, 1200)
            a(o + 65) = 125 : a(o + 66) = 128 : a(o + 29) = &H10 : a(o + 30) = 1
            ' Only the large blocks carry this 1000, which becomes the full scale of devices 12,
            ' 16 and 29. There the smoke level becomes 0.2 × 400 / 1000 = 0.08 %/m and the main
            ' alarm 800 sits at 80 %.
            If big Then W16(a, o + 115, 1000)
        Next
        ' The edit runs before the stamp and the sum, so the checksum also covers the edited
        ' bytes.
        If edit IsNot Nothing Then edit(a)
        Dim st() As Byte = {20, 24, 5, 17, 10, 30, 15}
        ' The stamp fills the 7 bytes in front of the sum, and the display shows it as the date
        ' and time in its caption.
        st.CopyTo(a, a.Length - 9)
        Dim sum = 0
        ' The sum covers every byte except the two sum bytes, header and stamp included, and is
        ' stored high byte first.
        For i = 0 To a.Length - 3 : sum += a(i) : Next
        a(a.Length - 2) = CByte((sum >> 8) And 255) : a(a.Length - 1) = CByte(sum And 255)
        Return a
    End Function

#End Region

#Region "Jobs"

    <Fact>
    Public Sub DataInDecodesAndShowsTheTelegram()
        mMain.DataIn(Tg(6), Prm(), True)
        Assert.StartsWith("TITANUS TOP·SENS/a", mForm.Text)
        Assert.Contains(New Date(2024, 5, 17, 10, 30, 15).ToString(), mForm.Text)
        Assert.Equal(Format(0.1, "#0.000") & " %/m", T("lblSmokelevel01"))
        Assert.Equal(40, Member(Member(mForm, "mclsGraph01"), "BargraphPercentValue"))
        ' The pre-alarm frame is placed so that its line sits on the 75 % row of the bargraph.
        Assert.Equal(Y("picGraph01", 75) - C("picAlarmPreLevelLine01").Top, C("fraAlarmPreLevel01").Top) ' 600 of 800
        Assert.Equal("50 %", T("lblDetectorState01"))
        Assert.Equal("50 %", T("lblAirFlow02"))
        Assert.Equal(Format(25.5, "#0.0") & " °C", T("lblTemperature01"))
        Assert.Equal(Color.Lime, C("picLEDPower01").BackColor)
        Assert.Equal(Color.Red, C("picLEDAlarmLevel01").BackColor)
        Assert.Equal(Color.Red, C("lblRelayAlarmMain01").BackColor)
        Assert.Equal(Color.White, C("lblRelayFault01").BackColor)
        Assert.Equal(Color.Yellow, C("lblRelayFault02").BackColor)
        ' The expected text is the resource string for a small airflow threshold, chosen by the
        ' DIL bit that Tg sets.
        Assert.Equal(mRes(42), T("lblAirflowThreshold01")) ' DIL 4 set: small
        Assert.True(CType(C("chkFaultLatch01"), CheckBox).Checked)
        Assert.Equal("4712", T("lblSerialDetector02"))
        Assert.Equal("0123.05.007", T("lblSoftwareDetector01"))
        Assert.Equal("0300.01.002", T("lblSoftwareMainboard01"))
        Assert.True(C("lblRelayAlarmInfo01").Visible)
        ' device 5: main alarm and fault relay only
        mMain.DataIn(Tg(5), Prm(), True)
        Assert.StartsWith("TITANUS PRO·SENS", mForm.Text)
        Assert.False(C("lblRelayAlarmPre01").Visible)
        Assert.False(C("fraAlarmInfoLevel01").Visible)
    End Sub

    <Fact>
    Public Sub CaptionsFromParamInAndLoad()
        Assert.Equal("Datei", CType(Member(mForm, "MnuFileToolStripMenuItem"), ToolStripItem).Text)
        Assert.Equal(mRes(2), T("TabPage5"))
        Assert.Equal(mRes(13), T("btnResetAlarm01"))
    End Sub

    <Fact>
    Public Sub FileMenusAndAutosaveOfLiveTelegrams()
        Dim tg1 = Tg(6)
        mMain.DataIn(tg1, Prm(), True)
        Dim e = Last("Save")
        Assert.False(e.BooleanValue)
        ' An automatic save (BooleanValue False) is named with the serial and today's date and
        ' hands over the received array itself.
        Assert.Equal("TopSens_a_4711_" & Format(Now, "yyyyMMdd"), e.StringValue)
        Assert.Same(tg1, e.ByteArray)
        mLog.Clear()
        ' A second live telegram soon after the first stays inside the autosave interval, so no
        ' Save event is raised.
        mMain.DataIn(Tg(6), Prm(), True) ' within the interval: no save
        Assert.Null(Last("Save"))
        Click("MnuSaveToolStripMenuItem")
        ' A save from the menu is flagged True and uses the shorter name without serial and date.
        Assert.True(Last("Save").BooleanValue)
        Assert.Equal("TopSens_a", Last("Save").StringValue)
        Click("MnuLoadToolStripMenuItem")
        Assert.NotNull(Last("Load"))
        Click("MnuCloseToolStripMenuItem")
        Assert.NotNull(Last("Close"))
        mLog.Clear()
        ' Closing the display with live data raises one more automatic save before Close.
        mMain.DisplayClose() ' closing saves live data
        Assert.False(Last("Save").BooleanValue)
        Assert.NotNull(Last("Close"))
    End Sub

    <Fact>
    Public Sub ReplayedFileIsNeitherAutosavedNorSavedOnClosing()
        ' A file path in the first parameter marks the data as replayed: the path appears in
        ' brackets in the caption, and nothing is saved.
        mMain.DataIn(Tg(6), Prm("C:\data\x.di4"), True)
        Assert.Contains("[C:\data\x.di4]", mForm.Text)
        mMain.DisplayClose()
        Assert.Null(Last("Save"))
        Assert.NotNull(Last("Close"))
    End Sub

    <Fact>
    Public Sub ReportAfterCommentDialog()
        ' The click opens a modal dialog and blocks until it closes. This timer ticks inside the
        ' dialog's message loop, fills in the comment and sets DialogResult, which ends the modal
        ' call.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "frmReportComment")
                                 If f Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 CType(Member(f, "txtComment1"), TextBox).Text = "Kommentar"
                                 f.DialogResult = DialogResult.OK
                             End Sub
        mMain.DataIn(Tg(6), Prm(), True)
        tmr.Start()
        Click("MnuCreateToolStripMenuItem")
        ' Click returns only after the dialog has closed, so the report event is in the log at
        ' this point.
        tmr.Dispose()
        Dim e = Last("Report")
        Assert.Equal("TopSens_a", e.StringValue2)
        Assert.Equal("Kommentar", e.StringArray(0))
        Assert.Contains("TITANUS TOP·SENS/aF_BOLD", e.StringArray)
    End Sub

    <Fact>
    Public Sub SettingsRaiseEventsAndRedrawUnits()
        mMain.DataIn(Tg(6), Prm(), True)
        Click("MnuCOMPortToolStripMenuItem")
        Assert.NotNull(Last("COM"))
        Click("MnuLanguageToolStripMenuItem")
        Assert.Equal(6, Last("Language").ByteArray(4))
        Click("MnuFahrenheitToolStripMenuItem")
        Assert.Equal(1, Last("Temp").ByteValue)
        Assert.EndsWith(" °F", T("lblTemperature01"))
        ' 25.5 °C × 9/5 + 32 = 77.9 °F, so the redrawn text begins with "77".
        Assert.StartsWith("77", T("lblTemperature01"))
        Click("MnuImperialToolStripMenuItem")
        Assert.Equal(2, Last("Unit").IntegerValue)
        ' Switching units rescales the smoke label at once, without a new telegram.
        Assert.EndsWith(" %/ft", T("lblSmokelevel01"))
        Click("MnuMetricToolStripMenuItem")
        Assert.Equal(1, Last("Unit").IntegerValue)
        Assert.Equal(Format(0.1, "#0.000") & " %/m", T("lblSmokelevel01"))
    End Sub

    <Fact>
    Public Sub InfoAndHelp()
        mMain.DataIn(Tg(6), Prm(), True)
        Click("MnuInfoToolStripMenuItem")
        Assert.Equal("TITANUS TOP·SENS/a", Last("Info").StringValue)
        Click("MnuHelpToolStripMenuItem1")
        Assert.Equal("index", Last("Help").StringValue)
        Assert.Equal(6, Last("Help").IntegerValue)
        Assert.Equal(1, Last("Help").IntegerValue2)
        ' Each control passes its own help topic id. After the device-29 telegram, the device
        ' number in the help event follows it.
        Click("picGauge01")
        Assert.Equal("212457739", Last("Help").StringValue)
        Click("picDIL_3_02")
        Assert.Equal("873810443", Last("Help").StringValue)
        Click("lblErrDetectorFault02")
        Assert.Equal("893770379", Last("Help").StringValue)
        mMain.DataIn(Tg(29), Prm(), True)
        Click("picDIL_0_01")
        Assert.Equal("1109079435", Last("Help").StringValue)
        Assert.Equal(29, Last("Help").IntegerValue)
    End Sub

    <Fact>
    Public Sub ResetCommandsWithoutCrc()
        mMain.DataIn(Tg(16), Prm(), True)
        Click("btnResetAlarm01")
        ' A reset command is the device number followed by the command code; BooleanValue False
        ' means it is sent without a CRC. Both alarm buttons send the same code.
        Assert.Equal(New Byte() {16, 1}, Last("TX").ByteArray)
        Assert.False(Last("TX").BooleanValue)
        mLog.Clear()
        Click("btnResetAlarm02")
        Assert.Equal(New Byte() {16, 1}, Last("TX").ByteArray)
        Click("btnMessagesReset")
        Assert.Equal(New Byte() {16, 2}, Last("TX").ByteArray)
    End Sub

    <Fact>
    Public Sub PaintHandlersAndTimers()
        ' Setting P+9 to 1 makes the fault LED blink.
        mMain.DataIn(Tg(6, edit:=Sub(a) a(P + 9) = 1), Prm(), True) ' fault LED blinking
        Dim rx = Member(mForm, "tmrLED_RX")
        Assert.Equal(Color.Lime, C("picLED_RX").BackColor)
        ' One tick of the receive timer turns the RX LED from lime back to white and stops the
        ' timer.
        Raise(rx, "OnTick", EventArgs.Empty)
        Assert.Equal(Color.White, C("picLED_RX").BackColor)
        Assert.False(CType(rx, Timer).Enabled)
        Dim seen As New HashSet(Of Color)
        ' Two blink ticks must show both colours, whichever phase the timer starts in.
        For i = 1 To 2
            Raise(Member(mForm, "tmrBlink"), "OnTick", EventArgs.Empty)
            seen.Add(C("picLEDFault02").BackColor)
        Next
        Assert.Equal({Color.Yellow, Color.White}.OrderBy(Function(x) x.Name), seen.OrderBy(Function(x) x.Name))
        For Each n In {"01", "02", "03", "04"}
            ' Scale labels are first moved away, so the paint handler is seen to place them again:
            ' the 100 % label 7 pixels above the bargraph, the gauge label 7 pixels above its 50 %
            ' row.
            C("lblGraph" & n & "_10").Top = 0
            Paint(C("fraGraph" & n))
            Assert.Equal(C("picGraph" & n).Top - 7, C("lblGraph" & n & "_10").Top)
        Next
        For Each n In {"01", "02"}
            C("lblGauge" & n & "_1").Top = 0
            Paint(C("fraGauge" & n))
            Assert.Equal(Y("picGauge" & n, 50) - 7, C("lblGauge" & n & "_1").Top)
            Paint(C("picGauge" & n))
        Next
        For Each n In {"02", "03", "04"}
            Paint(C("picGraph" & n))
        Next
    End Sub

    <Fact>
    Public Sub LoggerWhileOpen()
        ' With the logger open, each telegram raises a Log event with parallel name and value
        ' arrays; the first value is the 0.1 smoke level.
        mMain.DataIn(Tg(6), Prm(sLog:="1"), True)
        Dim e = Last("Log")
        Assert.Equal("TopSens_a2", e.StringValue2)
        Assert.Equal(e.StringArray.Length, e.StringArray2.Length)
        Assert.Equal(Format(0.1, "#0.000"), e.StringArray2(0))
        Click("MnuLoggerShowToolStripMenuItem")
        Assert.NotNull(Last("Logger"))
        mLog.Clear()
        ' Once the logger is no longer open, a telegram raises no Log event.
        mMain.DataIn(Tg(6), Prm(), True)
        Assert.Null(Last("Log"))
    End Sub

#End Region

#Region "Decoder rules"

    <Fact>
    Public Sub Decoder_OneOrTwoDetectors()
        Dim tabs = CType(C("TabControl1"), TabControl)
        mMain.DataIn(Tg(6, 1), Prm(), True)
        ' One detector leaves 3 tab pages and two detectors give 5; switching back to one detector
        ' removes the added pages again.
        Assert.Equal(3, tabs.TabPages.Count)
        mMain.DataIn(Tg(6, 2), Prm(), True)
        Assert.Equal(5, tabs.TabPages.Count)
        mMain.DataIn(Tg(6, 1), Prm(), True)
        ' one detector, but mainboard flag 1 active and valid: two expected
        mMain.DataIn(Tg(6, 1, Sub(a)
                                  ' Bit 1 set both at P+18 (active) and at P+22 (valid) counts as
                                  ' a second detector even though the count byte says 1.
                                  a(P + 18) = 2
                                  a(P + 22) = 2
                              End Sub), Prm(), True)
        Assert.Equal(5, tabs.TabPages.Count)
    End Sub

    <Fact>
    Public Sub Decoder_FullScaleOfDevices12_16_29()
        mMain.DataIn(Tg(12), Prm(), True) ' full scale 1000 from the block, main alarm 800
        Assert.Equal(Format(0.08, "#0.000") & " %/m", T("lblSmokelevel01"))
        Assert.Equal(Y("picGraph01", 80) - C("picAlarmLevelLine01").Top, C("fraAlarmLevel01").Top)
        Assert.False(C("lblRelayAlarmInfo01").Visible)
        Assert.True(C("lblRelayAlarmPre01").Visible)
        mMain.DataIn(Tg(6), Prm(), True) ' full scale = main alarm
        Assert.Equal(Format(0.1, "#0.000") & " %/m", T("lblSmokelevel01"))
        ' the 117-byte blocks do not fit into the 269-byte payload of devices 5 and 6
        mMain.DataIn(Tg(12, iLen:=269), Prm(), True)
        Assert.False(C("TabControl1").Visible)
    End Sub

    <Fact>
    Public Sub Decoder_ErrorFlagsActiveSavedValid()
        mMain.DataIn(Tg(6, edit:=Sub(a)
                                     ' Flag bytes at P+18, P+20 and P+22 hold active, saved and
                                     ' valid bits. An active bit shows yellow, a saved-only bit
                                     ' shows white with the saved-legend image, and a bit not
                                     ' marked valid hides its field.
                                     a(P + 18) = 4   ' flag 2 active
                                     a(P + 20) = 8   ' flag 3 saved
                                     a(P + 22) = 12  ' flags 2 and 3 valid
                                     a(D0 + 11) = 1  ' detector fault active
                                     a(D0 + 12) = 2  ' program fault saved
                                 End Sub), Prm(), True)
        ' The error fields are checked on the tab page that shows them, which is selected first.
        CType(C("TabControl1"), TabControl).SelectedTab = CType(C("TabPage5"), TabPage)
        Dim saved = CType(C("picErrSavLegend"), PictureBox).Image
        Assert.True(C("picErrMainboardComFault").Visible)
        Assert.Equal(Color.Yellow, C("picErrMainboardComFault").BackColor)
        Dim ce = CType(C("picErrMainboardCommonError"), PictureBox)
        Assert.True(ce.Visible)
        Assert.Equal(Color.White, ce.BackColor)
        Assert.Same(saved, ce.Image)
        Assert.False(C("picErrMainboardCutOffFault").Visible)
        Assert.Equal(Color.Yellow, C("picErrDetectorFault01").BackColor)
        Assert.Same(saved, CType(C("picErrProgramFault01"), PictureBox).Image)
        Assert.Equal(Color.White, C("picErrDetectorDusty01").BackColor)
    End Sub

    <Fact>
    Public Sub Decoder_InvalidTelegramHidesTheTabs()
        mMain.DataIn(Tg(6), Prm(), True)
        Assert.True(C("TabControl1").Visible)
        ' A short frame that does not match the extended layout hides the tabs, and the RX label
        ' and LED report the error.
        mMain.DataIn(New Byte() {2, 5, 6, 0, 0, 0, 0, 20, 24, 5, 17, 10, 30, 15, 0, 0}, Prm(), True)
        Assert.False(C("TabControl1").Visible)
        Assert.Equal(mRes(22), T("lblLED_RX1"))
        Assert.Equal(Color.Yellow, C("picLED_RX").BackColor)
    End Sub

#End Region

End Class
