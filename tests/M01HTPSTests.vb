Imports System.Reflection
Imports M01HTPS
Imports Xunit

''' <summary>003_M01HTPS through clsM01HTPSMain as frmMain drives it; telegrams follow the layout
''' in clsM01HTPSData.DataDecoder's doc comment.</summary>
Public Class M01HTPSTests
    Implements IDisposable

    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' Offset of the device number byte in a telegram. Tg and Flags place every payload field
    ''' relative to it, so the serial starts at P+1 and the flag words at P+37 and P+41.
    ''' </summary>
    Private Const P As Integer = 2 ' device number
    Private ReadOnly mMain As New clsM01HTPSMain
    Private ReadOnly mForm As Form
    ''' <summary>
    ''' Each event from clsM01HTPSMain is appended here in order under a short name. Last returns
    ''' the newest entry of one kind, and mLog.Clear marks a point after which only new events
    ''' count.
    ''' </summary>
    Private ReadOnly mLog As New List(Of KeyValuePair(Of String, clsCommonEventArgs))
    ''' <summary>
    ''' Resource strings indexed by number, compared against captions the display takes from the
    ''' same resource class, such as mRes(22) for the RX label after a bad telegram.
    ''' </summary>
    Private ReadOnly mRes() As String = New CommonRes.clsCommonRes().GetStrings()

    Public Sub New()
        ' The handlers are attached before DisplayShow, so events raised while the display opens
        ' are logged as well.
        AddHandler mMain.evClose, Sub(s, e) Rec("Close", e)
        AddHandler mMain.evLoadFile, Sub(s, e) Rec("Load", e)
        AddHandler mMain.evCOMPort, Sub(s, e) Rec("COM", e)
        AddHandler mMain.evMakeDataTX, Sub(s, e) Rec("TX", e)
        AddHandler mMain.evLanguage, Sub(s, e) Rec("Language", e)
        AddHandler mMain.evSetTemperature, Sub(s, e) Rec("Temp", e)
        AddHandler mMain.evSetUnit, Sub(s, e) Rec("Unit", e)
        AddHandler mMain.evSetDTRState, Sub(s, e) Rec("DTR", e)
        AddHandler mMain.evShowRtxReport, Sub(s, e) Rec("Report", e)
        AddHandler mMain.evSaveDiag3File, Sub(s, e) Rec("Save", e)
        AddHandler mMain.evShowInfo, Sub(s, e) Rec("Info", e)
        AddHandler mMain.evShowHelp, Sub(s, e) Rec("Help", e)
        AddHandler mMain.evShowLogger, Sub(s, e) Rec("Logger", e)
        AddHandler mMain.evLogData, Sub(s, e) Rec("Log", e)
        mMain.DisplayShow()
        mMain.ParamIn(Lang())
        ' mDisplay is read only after DisplayShow and ParamIn have run, so mForm already carries
        ' the captions taken from Lang.
        mForm = CType(Member(mMain, "mDisplay"), Form)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' FileMenusAndAutosaveOfLiveTelegrams closes the display itself, so closing is skipped
        ' once the form is disposed.
        If Not mForm.IsDisposed Then mMain.DisplayClose()
    End Sub

#Region "Helpers"

    Private Sub Rec(sName As String, e As EventArgs)
        ' MemberwiseClone is protected, hence the reflective call. The copy keeps the values as
        ' they were when raised, but it is shallow, so arrays stay shared;
        ' FileMenusAndAutosaveOfLiveTelegrams relies on this with Assert.Same. Other argument
        ' types are logged as an empty clsCommonEventArgs, so the event still shows.
        Dim k = If(TypeOf e Is clsCommonEventArgs, GetType(Object).GetMethod("MemberwiseClone", BF).Invoke(e, Nothing), New clsCommonEventArgs)
        mLog.Add(New KeyValuePair(Of String, clsCommonEventArgs)(sName, CType(k, clsCommonEventArgs)))
    End Sub

    Private Function Last(sName As String) As clsCommonEventArgs
        ' With no matching entry, LastOrDefault gives the default pair, whose Value is Nothing;
        ' the tests check that with Assert.Null.
        Return mLog.LastOrDefault(Function(x) x.Key = sName).Value
    End Function

    Private Function C(sName As String) As Control
        Return CType(Member(mForm, sName), Control)
    End Function

    Private Function T(sName As String) As String
        Return C(sName).Text
    End Function

    Private Function Pic(sName As String) As Image
        Return CType(C(sName), PictureBox).Image
    End Function

    Private Sub Click(sName As String)
        ' OnClick raises the control's Click event, so the form's handlers run as for a user click
        ' without the form being on screen.
        Raise(Member(mForm, sName), "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function Lang() As DataSet
        Dim t As New DataTable
        t.Columns.Add("L")
        t.Columns.Add("T")
        ' Each entry is a key and a text split at the bar, with Label put before the key, so
        ' "2|Datei" becomes the row Label2, Datei. Keys not listed here, like the load menu's,
        ' come out as "n.a." in CaptionsFromParamInAndLoad.
        For Each s In {"2|Datei", "17|°C", "18|°F", "22|s [x]", "36|%", "49|%/m", "50|%/ft", "58|n.v.", "71|min [x]"}
            t.Rows.Add(("Label" & s).Split("|"c))
        Next
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Return ds
    End Function

    ''' <summary>aParam as frmMain builds it: file, culture, temperature, units, logger menu, logger open, brand.</summary>
    Private Shared Function Prm(Optional sFile As String = "", Optional sLog As String = "0", Optional sTemp As String = "0", Optional sUnit As String = "1", Optional sBrand As String = "0") As String()
        ' sLog fills both the logger menu slot and the logger open slot, so one argument switches
        ' logging on in LoggerWhileMenuShownAndOpen; the culture slot stays at 1.
        Return {sFile, "1", sTemp, sUnit, sLog, sLog, sBrand}
    End Function

    Private Shared Sub W16(a() As Byte, i As Integer, v As Integer)
        ' Low byte first, so 400 (190h) is stored as 90h then 01h.
        a(i) = CByte(v And 255)
        a(i + 1) = CByte(v >> 8)
    End Sub

    ''' <summary>Stamped frame 02 30 payload(48) stamp(7) sum(2): serial 4711, smoke 400 of 800
    ''' counts, sensitivity 0.500, airflow and chamber 50 %, 25.5 degC, DIL 4 and 8, no flags.</summary>
    Private Shared Function Tg(Optional dev As Byte = 1, Optional edit As Action(Of Byte()) = Nothing) As Byte()
        ' 59 bytes: start byte 02 and length 48 at indexes 0 and 1, the payload from 2 to 49
        ' starting with the device number, the stamp from 50 to 56, and the checksum at 57 and 58.
        Dim a(58) As Byte
        a(0) = 2 : a(1) = 48 : a(P) = dev
        BitConverter.GetBytes(4711UI).CopyTo(a, P + 1)
        ' DataInDecodesAndShowsTheTelegram expects these three software bytes as "0012.05.045".
        ' The middle byte also acts as the variant, which Decoder_FeaturesFollowSettingsAndVariant
        ' sets to 3.
        a(P + 5) = 12 : a(P + 6) = 5 : a(P + 7) = 45
        ' Smoke counts, alarm counts and sensitivity in thousandths. The tests expect 0.25 %/m
        ' from 400 of 800 at 0.500, and "n.v." once the alarm counts are zero.
        W16(a, P + 8, 400) : W16(a, P + 10, 800) : W16(a, P + 12, 500)
        ' The airflow value, then three reference words. Decoder_LedAndRelayStates moves the value
        ' to 1300 and to 700, crossing the 1200 and 800 words.
        W16(a, P + 14, 1100) : W16(a, P + 16, 1000) : W16(a, P + 18, 800) : W16(a, P + 20, 1200)
        ' The chamber value and its three settings. Zeroing P+24 to P+29 hides the detector state.
        W16(a, P + 22, 900) : W16(a, P + 24, 1000) : W16(a, P + 26, 800) : W16(a, P + 28, 1200)
        ' &H110 sets bits 4 and 8, which show as DIL switches 4 and 8 on. P+34 holds the alarm
        ' delay in seconds, and the word at P+35 the fault delay: 90 shows as "1 min 30 s".
        a(P + 30) = 125 : a(P + 31) = 128 : W16(a, P + 32, &H110) : a(P + 34) = 10 : W16(a, P + 35, 90)
        ' With P+45 at 1 the power LED is steady lime. PaintHandlersAndTimers and
        ' Decoder_LedAndRelayStates change P+45 to P+47.
        a(P + 45) = 1 : a(P + 47) = 1
        ' edit runs before the stamp and checksum are written, so edited bytes are still covered
        ' by the sum. Edits to the last nine bytes are overwritten.
        If edit IsNot Nothing Then edit(a)
        ' The seven stamp bytes go to index 50, nine from the end, just ahead of the two checksum
        ' bytes.
        CType({20, 24, 5, 17, 10, 30, 15}, Byte()).CopyTo(a, a.Length - 9)
        ' The sum of every byte before the checksum, stored high byte first, unlike the
        ' low-byte-first W16 fields.
        Dim sum = a.Take(a.Length - 2).Sum(Function(b) CInt(b))
        a(a.Length - 2) = CByte(sum >> 8) : a(a.Length - 1) = CByte(sum And 255)
        Return a
    End Function

    ''' <summary>Error flags: active word at p+37, saved word at p+41.</summary>
    Private Shared Function Flags(uAct As UInteger, uSav As UInteger) As Action(Of Byte())
        Return Sub(a)
                   ' Four bytes each, at P+37 to P+40 and P+41 to P+44, so they stay clear of the
                   ' LED byte at P+45.
                   BitConverter.GetBytes(uAct).CopyTo(a, P + 37)
                   BitConverter.GetBytes(uSav).CopyTo(a, P + 41)
               End Sub
    End Function

#End Region

#Region "Jobs"

    <Fact>
    Public Sub DataInDecodesAndShowsTheTelegram()
        mMain.DataIn(Tg(), Prm(), True)
        Assert.StartsWith("TITANUS PRO·SENS", mForm.Text)
        Assert.Contains(New Date(2024, 5, 17, 10, 30, 15).ToString(), mForm.Text)
        Assert.EndsWith("4711", mForm.Text)
        Assert.Equal("4711", T("lblSerialDevice"))
        Assert.Equal("0012.05.045", T("lblSoftware"))
        Assert.Equal(Format(0.25, "#0.000") & " %/m", T("lblSmokelevel"))
        Assert.Equal(50, Member(Member(mForm, "mclsGraph01"), "BargraphPercentValue"))
        Assert.Equal("50 %", T("lblAirFlow01"))
        Assert.Equal("50 %", T("lblDetectorState01"))
        Assert.Equal(Format(25.5, "#0.0") & " °C", T("lblTemperature"))
        Assert.Equal(Color.Lime, C("picLEDPower").BackColor)
        Assert.Equal(Color.White, C("picLEDFault").BackColor)
        Assert.Equal(Format(0.5, "#0.000") & " %/m", T("lblSensitivity"))
        Assert.Equal("10 s", T("lblAlarmDelay"))
        Assert.Equal("1 min 30 s", T("lblFaultDelay"))
        Assert.Equal(mRes(42), T("lblAirflowThreshold")) ' DIL 4 on, 5 off: small
        Assert.True(CType(C("chkFaultLatch"), CheckBox).Checked)
        For i = 0 To 9
            Assert.Same(Pic(If(i = 4 Or i = 8, "picDIL_On", "picDIL_Off")), Pic("picDIL_" & i))
        Next
        Assert.True(C("TabControl1").Visible)
        Assert.Equal(Color.Lime, C("picLED_RX").BackColor)
    End Sub

    <Fact>
    Public Sub CaptionsFromParamInAndLoad()
        Assert.Equal("Datei", CType(Member(mForm, "MnuFileToolStripMenuItem"), ToolStripItem).Text)
        Assert.Equal("n.a.", CType(Member(mForm, "MnuLoadToolStripMenuItem"), ToolStripItem).Text)
        Assert.Equal(mRes(1), T("TabPage1"))
        Assert.Equal(mRes(13), T("btnResetAlarm"))
    End Sub

    <Fact>
    Public Sub FileMenusAndAutosaveOfLiveTelegrams()
        Dim tg1 = Tg()
        mMain.DataIn(tg1, Prm(), True)
        Dim e = Last("Save")
        Assert.False(e.BooleanValue)
        ' The first live telegram is saved at once, with BooleanValue False for the automatic save
        ' and a name made of the brand, the serial and today's date.
        Assert.Equal("ProSens_4711_" & Format(Now, "yyyyMMdd"), e.StringValue)
        Assert.Same(tg1, e.ByteArray)
        ' Clearing the log lets Last("Save") see only saves caused by the telegrams that follow.
        mLog.Clear()
        For i = 2 To 30 ' within the interval: no save
            mMain.DataIn(Tg(), Prm(), True)
        Next
        Assert.Null(Last("Save"))
        mMain.DataIn(Tg(), Prm(), True) ' telegram 31 starts the next interval
        Assert.False(Last("Save").BooleanValue)
        Click("MnuSaveToolStripMenuItem")
        ' A save from the menu sets BooleanValue True and uses only the brand name.
        Assert.True(Last("Save").BooleanValue)
        Assert.Equal("ProSens", Last("Save").StringValue)
        Click("MnuLoadToolStripMenuItem")
        Assert.NotNull(Last("Load"))
        Click("MnuCloseToolStripMenuItem")
        Assert.NotNull(Last("Close"))
        mLog.Clear()
        ' The log is cleared first, so only DisplayClose itself can supply this evClose.
        mMain.DisplayClose()
        Assert.NotNull(Last("Close"))
        Assert.False(CType(Member(mForm, "tmrBlink"), Timer).Enabled) ' Dispose stopped the timers
    End Sub

    <Fact>
    Public Sub ReplayedFileIsNotAutosaved()
        ' Device 26 selects the FUSION title. A non-empty file name marks the telegram as
        ' replayed: the path goes in brackets into the caption, and no evSaveDiag3File is raised.
        mMain.DataIn(Tg(26), Prm("C:\data\x.di3"), True)
        Assert.StartsWith("TITANUS FUSION", mForm.Text)
        Assert.EndsWith("[C:\data\x.di3]", mForm.Text)
        Assert.Null(Last("Save"))
    End Sub

    <Fact>
    Public Sub ReportAfterCommentDialog()
        ' The comment dialog is modal, so Click does not return until it closes. A WinForms Timer
        ' still ticks inside the modal loop, so it can fill in the dialog and close it with OK.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Polls every 100 ms until the dialog is open, then stops the
                                 ' timer so it acts only once.
                                 Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "frmReportComment")
                                 If f Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 CType(Member(f, "txtComment1"), TextBox).Text = "Kommentar"
                                 f.DialogResult = DialogResult.OK
                             End Sub
        mMain.DataIn(Tg(), Prm(), True)
        tmr.Start()
        Click("MnuCreateToolStripMenuItem")
        tmr.Dispose()
        Dim e = Last("Report")
        Assert.Equal("ProSens", e.StringValue2)
        Assert.Equal("Kommentar", e.StringArray(0))
        Assert.Contains("TITANUS PRO·SENSF_BOLD", e.StringArray)
        ' Report lines are a caption and a value joined by a tab.
        Assert.Contains(T("fraAirFlow01") & vbTab & "50 % (" & T("lblTemperature") & ")", e.StringArray)
    End Sub

    <Fact>
    Public Sub SettingsRaiseEventsAndRelabel()
        mMain.DataIn(Tg(), Prm(), True)
        Click("MnuCOMPortToolStripMenuItem")
        Assert.NotNull(Last("COM"))
        Click("MnuLanguageToolStripMenuItem")
        Assert.Equal(6, Last("Language").ByteArray(4))
        Click("MnuFahrenheitToolStripMenuItem")
        Assert.Equal(1, Last("Temp").ByteValue)
        ' 25.5 °C × 9/5 + 32 = 77.9 °F. Switching back restores 25.5 without a new telegram.
        Assert.Equal(Format(77.9, "#0.0") & " °F", T("lblTemperature"))
        Click("MnuCelsiusToolStripMenuItem")
        Assert.Equal(0, Last("Temp").ByteValue)
        Assert.Equal(Format(25.5, "#0.0") & " °C", T("lblTemperature"))
        Click("MnuImperialToolStripMenuItem")
        ' Unit codes are 1 for metric and 2 for imperial, the same as the sUnit slot of Prm.
        Assert.Equal(2, Last("Unit").IntegerValue)
        Assert.EndsWith(" %/ft", T("lblSmokelevel"))
        Click("MnuMetricToolStripMenuItem")
        Assert.Equal(1, Last("Unit").IntegerValue)
        Assert.Equal(Format(0.25, "#0.000") & " %/m", T("lblSmokelevel"))
        Click("MnuDetector2ToolStripMenuItem")
        ' Detector 2 sends DTR False and detector 1 sends True.
        Assert.False(Last("DTR").BooleanValue)
        Click("MnuDetector1ToolStripMenuItem")
        Assert.True(Last("DTR").BooleanValue)
    End Sub

    <Fact>
    Public Sub InfoAndHelp()
        mMain.DataIn(Tg(), Prm(), True)
        Click("MnuInfoToolStripMenuItem")
        Assert.Equal("TITANUS PRO·SENS", Last("Info").StringValue)
        Assert.StartsWith("V", Last("Info").StringValue2)
        Click("MnuHelpToolStripMenuItem1")
        Assert.Equal("index", Last("Help").StringValue)
        Assert.Equal(1, Last("Help").IntegerValue)
        Assert.Equal(1, Last("Help").IntegerValue2)
        For Each s In {"picGauge01|212457739", "lblDetectorState01|212472459", "picDIL_7|873810443", "lblErrAirPressure|877264011",
                       "picErrProgramFault|877244427", "picStatusAirflowTooSmall|877279627", "lblStatusAirflowTooLarge|877281547"}
            ' Each entry is a control name and the help keyword its click must raise, split at the
            ' bar.
            Click(s.Split("|"c)(0))
            Assert.Equal(s.Split("|"c)(1), Last("Help").StringValue)
        Next
        ' another device number sets the keywords again, here for brand 2
        mMain.DataIn(Tg(26), Prm(sBrand:="2"), True)
        Click("picDIL_0")
        Assert.Equal("1368797067", Last("Help").StringValue)
        ' IntegerValue carries the device number: 26 here, where the 1 above came from Tg's
        ' default device.
        Assert.Equal(26, Last("Help").IntegerValue)
    End Sub

    <Fact>
    Public Sub ResetCommandsWithoutCrc()
        mMain.DataIn(Tg(26), Prm(), True)
        Click("btnResetAlarm")
        ' A command is the device number followed by the command code, 1 for alarm reset and 2 for
        ' messages reset. BooleanValue False sends it without a checksum.
        Assert.Equal(New Byte() {26, 1}, Last("TX").ByteArray)
        Assert.False(Last("TX").BooleanValue)
        Click("btnMessagesReset")
        Assert.Equal(New Byte() {26, 2}, Last("TX").ByteArray)
    End Sub

    <Fact>
    Public Sub PaintHandlersAndTimers()
        ' power LED blinking, fault LED blinking, smoke at the alarm level: alarm LED blinking
        mMain.DataIn(Tg(edit:=Sub(a)
                                  ' P+45 at 0 and P+46 at 1 make the power and fault LEDs blink.
                                  ' Smoke counts equal to the alarm counts put the smoke at the
                                  ' alarm level.
                                  a(P + 45) = 0
                                  a(P + 46) = 1
                                  W16(a, P + 8, 800)
                              End Sub), Prm(), True)
        Dim rx = Member(mForm, "tmrLED_RX")
        ' One tick of the RX timer turns the LED white and disables the timer.
        Raise(rx, "OnTick", EventArgs.Empty)
        Assert.Equal(Color.White, C("picLED_RX").BackColor)
        Assert.False(CType(rx, Timer).Enabled)
        Dim seen As New List(Of String)
        ' Two ticks cover both blink phases. Contains is used because the test does not fix which
        ' phase comes first.
        For i = 1 To 2
            Raise(Member(mForm, "tmrBlink"), "OnTick", EventArgs.Empty)
            seen.Add(C("picLEDPower").BackColor.Name & C("picLEDFault").BackColor.Name & C("picLEDAlarmLevel").BackColor.Name)
        Next
        Assert.Contains("LimeYellowRed", seen)
        Assert.Contains("WhiteWhiteWhite", seen)
        For Each n In {"Graph01_10", "Graph02_10", "Gauge01_1"}
            ' Top is zeroed first, so the assertion can pass only if the frame's Paint handler
            ' moved the label.
            C("lbl" & n).Top = 0
            ' Remove(7) strips the suffix, so "Graph01_10" gives "Graph01" for fraGraph01 and
            ' picGraph01.
            Dim fra = C("fra" & n.Remove(7)), pb = C("pic" & n.Remove(7))
            Raise(fra, "OnPaint", New PaintEventArgs(fra.CreateGraphics(), Rectangle.Empty))
            ' scale top: mark one pixel higher; gauge label 1: 50 % mark
            Dim pct = If(n = "Gauge01_1", 50, 100)
            ' Worked example: a picture box with Top 10 and Height 102 gives 10 + 101 - 100 = 11
            ' at 100 %, and 11 - 8 = 3 for the label.
            Assert.Equal(CInt(pb.Top + pb.Height - 1 - (pb.Height - 2) * pct / 100) - If(pct = 100, 8, 7), C("lbl" & n).Top)
        Next
        ' the Paint handlers draw the bars again
        For Each n In {"picGraph01", "picGraph02", "picGauge01"}
            Dim pb = C(n)
            ' Painting into a black bitmap lets the test read a pixel near the bottom and see that
            ' a bar was drawn there.
            Using b As New Bitmap(pb.Width, pb.Height), gr = Graphics.FromImage(b)
                gr.Clear(Color.Black)
                Raise(pb, "OnPaint", New PaintEventArgs(gr, New Rectangle(0, 0, pb.Width, pb.Height)))
                Assert.NotEqual(Color.Black.ToArgb(), b.GetPixel(2, pb.Height - 5).ToArgb())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub LoggerWhileMenuShownAndOpen()
        mMain.DataIn(Tg(), Prm(), True) ' frmMain passes 0 today: no log
        Assert.Null(Last("Log"))
        mMain.DataIn(Tg(), Prm(sLog:="1"), True)
        Dim e = Last("Log")
        Assert.Equal("ProSens", e.StringValue2)
        Assert.Equal("TITANUS PRO·SENS", e.StringValue3)
        Assert.Equal(4711L, e.LongValue)
        ' StringArray holds the captions and StringArray2 the matching values, pair by pair.
        Assert.Equal(e.StringArray.Length, e.StringArray2.Length)
        Assert.Equal(Format(0.25, "#0.000"), e.StringArray2(0))
        Assert.Equal(T("fraSmokelevel") & " [%/m]", e.StringArray(0))
        Click("MnuLoggerShowToolStripMenuItem")
        Assert.NotNull(Last("Logger"))
    End Sub

#End Region

#Region "Decoder rules"

    <Fact>
    Public Sub Decoder_InvalidStartByteLengthOrSizeGivesInvalidView()
        ' Four broken frames: a wrong start byte, a length byte of 47, one byte short and one byte
        ' long. Each round first restores the valid view, so the switch to the invalid view is
        ' seen.
        For Each a In {Tg(edit:=Sub(x) x(0) = 3), Tg(edit:=Sub(x) x(1) = 47), Tg().Take(58).ToArray(), Tg().Concat({0}).ToArray()}
            mMain.DataIn(Tg(), Prm(), True)
            Assert.True(C("TabControl1").Visible)
            mMain.DataIn(a, Prm(), True)
            Assert.False(C("TabControl1").Visible)
            Assert.Equal(Color.Yellow, C("picLED_RX").BackColor)
            Assert.Equal(mRes(22), T("lblLED_RX1"))
            ' The caption drops the stamp and serial and keeps only the product name.
            Assert.Equal("TITANUS PRO·SENS", mForm.Text)
        Next
    End Sub

    <Fact>
    Public Sub Decoder_ErrorFlagsActiveSavedAndCompanions()
        ' Feeds a telegram with the given flag words and expects all five error indicators in one
        ' colour, with the legend image for active or saved errors.
        Dim chk = Sub(uAct As UInteger, uSav As UInteger, col As Color, sLegend As String)
                      mMain.DataIn(Tg(edit:=Flags(uAct, uSav)), Prm(), True)
                      For Each s In {"ProgramFault", "DetectorFault", "DetectorDusty", "AirPressure", "AirflowLimit"}
                          Assert.Equal(col, C("picErr" & s).BackColor)
                          Assert.Same(Pic(sLegend), Pic("picErr" & s))
                      Next
                  End Sub
        ' active: 0 program, 16+22 detector, 18+23 dusty, 26+31 air pressure, 30 airflow limit
        chk(&HC4C50001UI, 0, Color.Yellow, "picErrActLegend")
        chk(0, &HC4C50001UI, Color.White, "picErrSavLegend")
        ' companions missing: 16, 18, 26 alone count for nothing; 7 alone is a detector fault
        chk(&H4050000UI, 0, Color.White, "picErrActLegend")
        mMain.DataIn(Tg(edit:=Flags(&H80UI, 0)), Prm(), True)
        Assert.Equal(Color.Yellow, C("picErrDetectorFault").BackColor)
    End Sub

    <Fact>
    Public Sub Decoder_LedAndRelayStates()
        ' relay 2 alarm, relay 1 in fault, fault LED on, airflow past the upper limit
        mMain.DataIn(Tg(edit:=Sub(a)
                                  a(P + 47) = 2
                                  a(P + 46) = 3
                                  ' 1300 lies above the 1200 upper word set by Tg.
                                  W16(a, P + 14, 1300)
                              End Sub), Prm(), True)
        Assert.Equal(Color.Red, C("lblRelayAlarmMain").BackColor)
        Assert.Equal(Color.Yellow, C("lblRelayFault").BackColor)
        Assert.Equal(Color.Red, C("picLEDAlarmLevel").BackColor)
        Assert.Equal(Color.Yellow, C("picLEDFault").BackColor)
        Assert.Equal(Color.Yellow, C("picStatusAirflowTooLarge").BackColor)
        Assert.Equal(Color.White, C("picStatusAirflowTooSmall").BackColor)
        ' below the lower limit with the fault LED on: too small
        mMain.DataIn(Tg(edit:=Sub(a)
                                  a(P + 46) = 3
                                  ' 700 lies below the 800 lower word set by Tg.
                                  W16(a, P + 14, 700)
                              End Sub), Prm(), True)
        Assert.Equal(Color.Yellow, C("picStatusAirflowTooSmall").BackColor)
        Assert.Equal(Color.White, C("lblRelayAlarmMain").BackColor)
        Assert.Equal(Color.White, C("lblRelayFault").BackColor)
        Assert.Equal(Color.White, C("picLEDAlarmLevel").BackColor)
        ' no alarm threshold and no smoke counts: the alarm LED does not blink
        mMain.DataIn(Tg(edit:=Sub(a)
                                  W16(a, P + 8, 0)
                                  W16(a, P + 10, 0)
                              End Sub), Prm(), True)
        For i = 1 To 2
            Raise(Member(mForm, "tmrBlink"), "OnTick", EventArgs.Empty)
            Assert.Equal(Color.White, C("picLEDAlarmLevel").BackColor)
        Next
    End Sub

    <Fact>
    Public Sub Decoder_FeaturesFollowSettingsAndVariant()
        ' variant 3 reports no airflow, sensitivity 0 no smoke, no chamber settings no detector state
        mMain.DataIn(Tg(edit:=Sub(a)
                                  a(P + 6) = 3
                                  W16(a, P + 12, 0)
                                  ' P+24 to P+29 are the chamber's three settings.
                                  For i = 24 To 29 : a(P + i) = 0 : Next
                              End Sub), Prm(), True)
        For Each s In {"fraAirFlow01", "fraMessagesStatus", "picErrAirflowLimit", "fraSmokelevel", "fraDetectorState01", "picErrDetectorDusty", "lblSensitivity"}
            Assert.False(C(s).Visible, s)
        Next
        ' no alarm counts: smoke level not available
        mMain.DataIn(Tg(edit:=Sub(a) W16(a, P + 10, 0)), Prm(), True)
        Assert.True(C("fraAirFlow01").Visible)
        Assert.Equal("n.v.", T("lblSmokelevel"))
    End Sub

    <Fact>
    Public Sub Decoder_UnitsAndTemperatureFromParam()
        Dim m10 As Action(Of Byte()) = Sub(a)
                                           ' The test expects -10 °C from these two temperature
                                           ' bytes. With sTemp "1" that becomes -10 × 9/5 + 32 =
                                           ' 14.0 °F.
                                           a(P + 30) = 90
                                           a(P + 31) = 0
                                       End Sub
        ' sTemp "1" selects Fahrenheit, and sUnit "2" selects imperial units for both the smoke
        ' level and the sensitivity.
        mMain.DataIn(Tg(edit:=m10), Prm(sTemp:="1", sUnit:="2"), True)
        Assert.Equal(Format(14.0, "#0.0") & " °F", T("lblTemperature")) ' -10 degC
        Assert.EndsWith(" %/ft", T("lblSmokelevel"))
        Assert.EndsWith(" %/ft", T("lblSensitivity"))
        mMain.DataIn(Tg(edit:=m10), Prm(), True)
        Assert.Equal(Format(-10.0, "#0.0") & " °C", T("lblTemperature"))
        Assert.Equal(Format(0.25, "#0.000") & " %/m", T("lblSmokelevel"))
    End Sub

#End Region

End Class
