Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Xunit

''' <summary>001_DIAG4: the main window's jobs through frmMain's default instance (files of our own,
''' its menus, the displays' menus), then the rules they rest on (file formats, the culture choice in
''' New, modChecksum: sum, CRC-16/CCITT-FALSE, TelegramScan).</summary>
Public Class DIAG4MainTests
    Implements IDisposable

    ''' <summary>
    ''' Private and public, shared and instance members alike are reached, since the tests drive
    ''' frmMain's internals by name.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The program's assembly, found through frmMain; the My.Forms, My.Settings and modChecksum
    ''' types are looked up in it by name.
    ''' </summary>
    Private Shared ReadOnly mAsm As Assembly = GetType(DIAG4.frmMain).Assembly
    ''' <summary>
    ''' modChecksum is a module, so its members are called as shared methods through Chk with no
    ''' instance.
    ''' </summary>
    Private Shared ReadOnly mChk As Type = mAsm.GetType("DIAG4.modChecksum")
    ''' <summary>
    ''' A fresh temporary folder per test object, unique by a GUID; files loaded, saved and
    ''' autosaved go here, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), "main" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The My.Forms default instance of frmMain, not a new one, so code in the program that reaches
    ''' frmMain through its default instance reaches this same form.
    ''' </summary>
    Private ReadOnly mMain As Form
    ''' <summary>Caption and text (or form type) of each modal window answered, in order.</summary>
    Private ReadOnly mSeen As New List(Of String)

    ''' <summary>Starts frmMain as the program does (Show runs frmMain_Load); its timers are driven by hand.</summary>
    Public Sub New()
        ' en-GB fixes the number and date formatting for every test; the UI culture is left as the
        ' system has it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(mDir)
        mMain = F("frmMain")
        ' All four timers are switched off before Show so nothing fires on its own; their handlers
        ' are called by hand where needed, as Show does with tmrDisplay_Tick.
        For Each s In {"tmrDeviceSearch", "tmrBlankCommand", "tmrDisplay", "tmrRXDelay"} : CType(M(mMain, s), Timer).Enabled = False : Next
        ' Show runs frmMain_Load; any modal window it opens is answered by Modal, so the
        ' constructor does not block.
        Modal(Sub() mMain.Show())
        Application.DoEvents()
        ' Set after Load, so autosaved files land in the temporary folder; Save_Autosave_Framing
        ' reads auto.di4 from there.
        SetM(mMain, "gsDiag4UserDirAutoSave", mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each display still open is closed through its own DisplayClose after
        ' mblnCloseDisplayOnly is set; a display closed by its menu reaches frmMain's closing, as
        ' OtherLayout_SwitchesDisplay_CloseEndsProgram shows.
        For Each s In {"mM01HDisplay", "mM11HDisplay"}
            Dim d = M(mMain, s)
            If d IsNot Nothing Then SetM(mMain, "mblnCloseDisplayOnly", True) : Run(d, "DisplayClose")
        Next
        ' Only instances already made are looked up (bCreate False), so Dispose never creates a
        ' form just to dispose it.
        For Each s In {"frmDialogMessage", "frmReportRTX", "frmLog"}
            Dim fm = F(s, False)
            If fm IsNot Nothing AndAlso Not fm.IsDisposed Then fm.Dispose()
        Next
        ' is_open, which Port sets to true, is set back to false on the port before frmMain is
        ' disposed.
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(M(mMain, "objSerialPort"), False)
        mMain.Dispose()
        ' A failed delete does not fail the test.
        Try : Directory.Delete(mDir, True) : Catch : End Try
    End Sub

#Region "Helpers"

    ''' <summary>A default instance of My.Forms (created unless bCreate is False).</summary>
    Private Shared Function F(s As String, Optional bCreate As Boolean = True) As Form
        ' My.Forms is reached through MyProject.Forms; its property getter creates the default
        ' instance on first use, while the m_ field behind it is read without creating one.
        Dim forms As Object = mAsm.GetType("DIAG4.My.MyProject").GetProperty("Forms", BF).GetValue(Nothing, Nothing)
        If Not bCreate Then Return CType(forms.GetType().GetField("m_" & s, BF).GetValue(forms), Form)
        Return CType(forms.GetType().GetProperty(s, BF).GetValue(forms, Nothing), Form)
    End Function

    Private Shared Function M(o As Object, s As String) As Object
        ' Properties are tried first, then fields; a name that is neither throws on the null
        ' field.
        Dim p = o.GetType().GetProperty(s, BF)
        Return If(p IsNot Nothing, p.GetValue(o, Nothing), o.GetType().GetField(s, BF).GetValue(o))
    End Function

    Private Shared Sub SetM(o As Object, s As String, v As Object)
        ' Fields first here, unlike M, then properties.
        Dim fi = o.GetType().GetField(s, BF)
        If fi IsNot Nothing Then fi.SetValue(o, v) Else o.GetType().GetProperty(s, BF).SetValue(o, v, Nothing)
    End Sub

    Private Shared Function Run(o As Object, s As String, ParamArray a() As Object) As Object
        ' The method is picked by name alone, so a name overloaded in the type throws an
        ' AmbiguousMatchException.
        Return o.GetType().GetMethod(s, BF).Invoke(o, a)
    End Function

    Private Shared Function C(o As Object, s As String) As Control
        Return CType(M(o, s), Control)
    End Function

    Private Shared Sub Click(o As Object, s As String)
        ' OnClick raises the Click event as a user's click would, for menu items and controls
        ' alike; DoEvents then lets the messages it posted run.
        Run(M(o, s), "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Private Shared Function Txt(n As Integer) As String
        ' The program's texts are the labels of frmMainText, LabelN holding text N, so expected
        ' texts follow whatever language is loaded.
        Return C(F("frmMainText"), "Label" & n).Text
    End Function

    Private Shared Function Settings() As Object
        ' My.Settings.Default, the same settings object the program reads and saves.
        Return mAsm.GetType("DIAG4.My.MySettings").GetProperty("Default", BF).GetValue(Nothing, Nothing)
    End Function

    ''' <summary>A telegram as RcvDataGet leaves it: 02, L, device, serial (little-endian at 3), zeros,
    ''' time stamp, sum; iLength bytes in all.</summary>
    Private Shared Function Tel(dev As Byte, iLength As Integer, Optional uSerial As UInteger = 0) As Byte()
        ' Example Tel(1, 59, 1001): a(1) = 48, device 1 in a(2), 1001 as E9 03 00 00 in a(3..6),
        ' the stamp in a(50..56) and the sum of a(0..56) in a(57..58); 59 bytes is the size
        ' CheckSize expects for device 1.
        Dim a(iLength - 1) As Byte
        a(0) = 2 : a(1) = CByte(iLength - 11) : a(2) = dev
        BitConverter.GetBytes(uSerial).CopyTo(a, 3)
        CType({20, 24, 5, 17, 10, 30, 15}, Byte()).CopyTo(a, iLength - 9)
        Dim s = a.Take(iLength - 2).Sum(Function(b) CInt(b))
        ' The sum of every byte before the last two, high byte first.
        a(iLength - 2) = CByte((s >> 8) And 255) : a(iLength - 1) = CByte(s And 255)
        Return a
    End Function

    ''' <summary>The text format: "&amp;Hxx " per byte.</summary>
    Private Shared Function Log(a() As Byte) As String
        ' Example: {2, 10, 255} gives "&H02 &H0A &HFF " with a trailing space, the text
        ' Rules_TextFormat_BothWays expects of Data2Log.
        Return String.Concat(a.Select(Function(b) "&H" & b.ToString("X2") & " "))
    End Function

    ''' <summary>The XML format: one table, one column, a telegram per row ("H02 H30 ...").</summary>
    Private Shared Function Xml(ParamArray aTel()() As Byte) As String
        ' Example: a telegram 02 30 gives <Tel><Data>H02 H30</Data></Tel>, with no separator after
        ' the last byte.
        Return "<DIAG4>" & String.Concat(aTel.Select(Function(a) "<Tel><Data>" & String.Join(" ", a.Select(Function(b) "H" & b.ToString("X2"))) & "</Data></Tel>")) & "</DIAG4>"
    End Function

    ''' <summary>Writes a file of our own and loads it through frmMain.LoadDeviceDataFile.</summary>
    Private Function Load(sName As String, sContent As String) As String
        ' Disp later finds the display by this bare name at the end of its title.
        Dim sFile = Path.Combine(mDir, sName)
        File.WriteAllText(sFile, sContent)
        ' A bad file brings up a message box (Label37 for bad.xml), so the load runs inside Modal.
        Modal(Sub() Run(mMain, "LoadDeviceDataFile", sFile))
        Application.DoEvents()
        Return sFile
    End Function

    ''' <summary>One telegram into frmMain.RcvDataShow, then the display timer's tick.</summary>
    Private Sub Show(a() As Byte, sFile As String)
        ' tmrDisplay is off (see New), so its handler is called by hand right after RcvDataShow,
        ' in that order, for the telegram to reach a display.
        Run(mMain, "RcvDataShow", a, sFile)
        Run(mMain, "tmrDisplay_Tick", Nothing, EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>The visible display whose title ends in the file name.</summary>
    Private Shared Function Disp(sFile As String) As Form
        ' Displays end their title with the file name in brackets, e.g. "[a.di4]"; hidden displays
        ' are passed over.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Text.EndsWith("[" & sFile & "]"))
    End Function

    ''' <summary>Runs body while a timer answers each modal window: it records caption and text, then
    ''' clicks the button named by the next answer (OK / the first when none fits), or runs act.</summary>
    Private Sub Modal(body As Action, ParamArray answers() As Object)
        ' Answers are taken in order, one per modal window seen; once they run out, each further
        ' window gets "OK".
        Dim q As New Queue(Of Object)(answers)
        ' A WinForms timer ticks on the UI thread, inside the message loop that ShowDialog runs,
        ' so it can reach a modal window while body is still blocked in it.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' The last modal form in OpenForms is the one answered, so a
                                ' dialog opened from a dialog is handled first.
                                Dim fm = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                If fm Is Nothing Then Exit Sub
                                ' When the modal form has a msgbox_text field, mSeen gets
                                ' "caption|message", e.g. "DIAG 4.0|" plus Label37's text; other
                                ' forms give "caption|form type name".
                                Dim fi = fm.GetType().GetField("msgbox_text", BF)
                                mSeen.Add(fm.Text & "|" & If(fi IsNot Nothing, CStr(fi.GetValue(fm)), fm.GetType().Name))
                                Dim a = If(q.Count > 0, q.Dequeue(), "OK")
                                ' An Action answer gets the form and does all the work itself; no
                                ' button is pressed for it.
                                If TypeOf a Is Action(Of Form) Then CType(a, Action(Of Form))(fm) : Exit Sub
                                Dim bs = AllOf(fm).OfType(Of Button)()
                                ' Button texts are compared without "&", so "&Yes" matches "Yes";
                                ' no match falls back to the first button, and a form with no
                                ' button is closed.
                                Dim b = If(bs.FirstOrDefault(Function(x) x.Text.Replace("&", "") = CStr(a)), bs.FirstOrDefault())
                                If b IsNot Nothing Then b.PerformClick() Else fm.Close()
                            End Sub
        tm.Start()
        ' The timer is disposed even when body throws, so it cannot answer windows of a later
        ' test.
        Try : body() : Finally : tm.Dispose() : End Try
    End Sub

    Private Shared Function AllOf(c As Control) As IEnumerable(Of Control)
        ' Every descendant, depth first, so buttons and combo boxes inside panels are found too.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllOf(x)))
    End Function

    ''' <summary>Mono's SerialPort writing to a file in place of a line; returns the file.</summary>
    Private Function Port() As String
        ' The port's private stream is replaced by a SerialPortStream writing to port.bin, so
        ' MakeDataTX writes land in that file.
        Dim sFile = Path.Combine(mDir, "port.bin")
        Dim sp = CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort)
        Dim fs As New FileStream(sFile, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
        Dim st = GetType(IO.Ports.SerialPort).Assembly.GetType("System.IO.Ports.SerialPortStream")
        ' The stream object is made without running its constructor; its descriptor and write
        ' timeout (-1, none) are set by hand.
        Dim o = FormatterServices.GetUninitializedObject(st)
        st.GetField("fd", BF).SetValue(o, CInt(fs.SafeFileHandle.DangerousGetHandle()))
        st.GetField("write_timeout", BF).SetValue(o, -1)
        ' The FileStream gives up its handle: finalization is suppressed and the handle marked
        ' invalid, so the descriptor stays open for the stream object after fs is gone.
        GC.SuppressFinalize(fs.SafeFileHandle) : fs.SafeFileHandle.SetHandleAsInvalid() : GC.SuppressFinalize(fs)
        GetType(IO.Ports.SerialPort).GetField("stream", BF).SetValue(sp, o)
        ' Marked open so the port takes writes; Dispose clears the flag again.
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(sp, True)
        Return sFile
    End Function

    ''' <summary>Calls a modChecksum member; ByRef arguments come back in args.</summary>
    Private Shared Function Chk(sName As String, ParamArray args() As Object) As Object
        ' Invoke copies ByRef results back into args, which is why Frame and Scan read args after
        ' the call.
        Return mChk.GetMethod(sName, BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, args)
    End Function

    ''' <summary>A frame around the payload: short, or extended above 254 bytes; sum added.</summary>
    Private Shared Function Frame(aPayload() As Byte) As Byte()
        ' Example: 300 payload bytes give the head 02 FF 01 2C; six bytes give 02 06. Two zero
        ' bytes are left at the end for AddChkSum to fill.
        Dim aHead() As Byte = If(aPayload.Length > 254, New Byte() {2, 255, CByte(aPayload.Length >> 8), CByte(aPayload.Length And 255)}, New Byte() {2, CByte(aPayload.Length)})
        Dim args() As Object = {aHead.Concat(aPayload).Concat(New Byte() {0, 0}).ToArray()}
        Chk("AddChkSum", args)
        Return CType(args(0), Byte())
    End Function

    ''' <summary>TelegramScan over the parts joined; returns {result, start, end}.</summary>
    Private Shared Function Scan(ParamArray aParts()() As Byte) As Long()
        ' -7 marks start and end as not set, so a scan that leaves them alone shows -7, as
        ' TelegramScan_BrokenSum_NoFrame checks.
        Dim args() As Object = {aParts.SelectMany(Function(a) a).ToArray(), -7L, -7L}
        Dim iResult As Integer = CInt(Chk("TelegramScan", args))
        Return New Long() {iResult, CLng(args(1)), CLng(args(2))}
    End Function

#End Region

    <Fact>
    Public Sub Start_NameDescriptionVersion_MenusLeds_Settings()
        Assert.Equal("DIAG 4.0", C(mMain, "lblStartScreenPrgName").Text)
        Dim d = C(mMain, "lblStartScreenPrgDescription")
        Assert.Equal(Txt(14), d.Text)
        Assert.True(mMain.ClientRectangle.Contains(d.Bounds), "description inside the start screen")
        ' My.Application.Info reads the entry assembly: DIAG4.exe in the program, the test host here
        Dim v = If(Assembly.GetEntryAssembly(), mAsm).GetName().Version
        ' Version 4.1.3, for example, gives "V4.01.03": minor and build in two digits each.
        Assert.Equal("V" & v.Major & "." & v.Minor.ToString("00") & "." & v.Build.ToString("00"), M(mMain, "gsAppVersion"))
        ' Each pair names a menu item and the text number it carries, e.g. File:2 means
        ' MnuFileToolStripMenuItem shows text 2.
        For Each kv In {"File:2", "Load:3", "Close:4", "Settings:5", "COMPort:6", "Language:7", "Help:8", "Info:9"}
            Assert.Equal(Txt(CInt(kv.Split(":"c)(1))), CType(M(mMain, "Mnu" & kv.Split(":"c)(0) & "ToolStripMenuItem"), ToolStripItem).Text)
        Next
        Assert.Equal(Txt(27), C(mMain, "lblLED_TX").Text) : Assert.Equal(Txt(28), C(mMain, "lblLED_RX").Text)
        ' settings read: the port of the setting is the one tried, units 0 read as 1 (metric)
        Dim st = Settings()
        ' The port name is COM plus the stored number, e.g. 7 gives COM7.
        Assert.Equal("COM" & CStr(M(st, "COMPort")), CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort).PortName)
        Assert.Equal(If(CInt(M(st, "Units")) = 0, 1, CInt(M(st, "Units"))), CInt(M(mMain, "SettingUnitsRead")))
    End Sub

    <Fact>
    Public Sub Load_TextOneAndSeveral_Xml_MalformedXmlOnce()
        ' Device 1 at 59 bytes and device 17 at 90 bytes get displays of different layouts; serial
        ' 1001 shows in the first title.
        Dim t1 = Tel(1, 59, 1001), t17 = Tel(17, 90)
        Load("one.di4", Log(t1))
        Assert.Contains("1001", Disp("one.di4").Text)
        ' several telegrams: 0, count, lengths (high first), then the telegrams; each reaches its display
        Load("multi.di4", Log(New Byte() {0, 2, 0, 59, 0, 90}.Concat(t1).Concat(t17).ToArray()))
        Assert.Equal(2, Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Text.EndsWith("[multi.di4]")))
        Load("t.xml", Xml(t1, t17))
        Assert.Equal(2, Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Text.EndsWith("[t.xml]")))
        ' No message box so far: the three well-formed files loaded without one.
        Assert.Empty(mSeen)
        ' The last tag is cut short; exactly one message follows, Label37 under the program's
        ' caption.
        Load("bad.xml", "<DIAG4><Tel><Data>H02</Data></Tel")
        Assert.Equal({"DIAG 4.0|" & Txt(37)}, mSeen)
    End Sub

    <Fact>
    Public Sub Interface_Language_Stored()
        ' The stored port and language are kept here and written back in Finally, since the test
        ' stores new values.
        Dim st = Settings(), iPort = M(st, "COMPort"), iLang = M(st, "CultureNumber")
        Try
            ' Cancel leaves the stored port as it was.
            Modal(Sub() Click(mMain, "MnuCOMPortToolStripMenuItem"), "Cancel")
            Assert.Equal(iPort, M(st, "COMPort"))
            ' OK: the port reopened under the new name (here it cannot open: Label45), the number stored
            Modal(Sub() Click(mMain, "MnuCOMPortToolStripMenuItem"),
                  New Action(Of Form)(Sub(fm)
                                          ' Index 6 gives COM7, as the port name check below
                                          ' shows; the OK click is posted with BeginInvoke, so it
                                          ' runs after this action returns.
                                          CType(M(fm, "cboPort"), ComboBox).SelectedIndex = 6
                                          fm.BeginInvoke(New Action(AddressOf CType(M(fm, "btnOK"), Button).PerformClick))
                                      End Sub))
            ' COM7 cannot be opened in the test, so the last message seen ends in Label45's text.
            Assert.EndsWith(Txt(45), mSeen.Last())
            Assert.Equal("COM7", CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort).PortName)
            ' a changed language is stored and told to apply after a restart
            Run(mMain, "SettingCultureNumberSave", CByte(2))
            Modal(Sub() Click(mMain, "MnuLanguageToolStripMenuItem"),
                  New Action(Of Form)(Sub(fm)
                                          CType(M(fm, "optLanguage03"), RadioButton).Checked = True
                                          CType(M(fm, "btnOK"), Button).PerformClick()
                                      End Sub), "OK")
            ' A changed language brings up frmDialogRestart, answered with OK.
            Assert.EndsWith("|frmDialogRestart", mSeen.Last())
            ' Reload reads the settings back from storage, so the checks see what was saved and
            ' not only the values in memory.
            Run(st, "Reload")
            Assert.Equal(CByte(7), M(st, "COMPort")) : Assert.Equal(CByte(3), M(st, "CultureNumber"))
        Finally
            Run(mMain, "SettingCOMPortSave", iPort) : Run(mMain, "SettingCultureNumberSave", iLang)
        End Try
    End Sub

    <Fact>
    Public Sub Info()
        Dim s = ""
        Modal(Sub() Click(mMain, "MnuInfoToolStripMenuItem"),
              New Action(Of Form)(Sub(fm)
                                      s = C(fm, "lblDIAGInfo").Text & "|" & C(fm, "lblCopyright").Text
                                      fm.Close()
                                  End Sub))
        Assert.Equal(Txt(14) & " DIAG 4.0, " & CStr(M(mMain, "gsAppVersion")) & "|" & If(Assembly.GetEntryAssembly(), mAsm).GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright, s)
    End Sub

    <Fact>
    Public Sub UnsupportedDevice_ToldOnce()
        ' Device 40 at 17 bytes; the message is a plain visible frmDialogMessage, not modal, so it
        ' is checked without Modal.
        Show(Tel(40, 17), "")
        Dim fm = F("frmDialogMessage")
        Assert.True(fm.Visible)
        Assert.Equal(Txt(46), C(fm, "lblMessage").Text)
        fm.Close()
        Assert.False(CBool(M(mMain, "gbShowDeviceNotSupportedMessage")))
        ' the same device is not told again, the next one is
        Show(Tel(40, 17), "")
        Assert.False(F("frmDialogMessage").Visible)
        Show(Tel(41, 17), "")
        Assert.True(F("frmDialogMessage").Visible)
    End Sub

    <Fact>
    Public Sub OtherLayout_SwitchesDisplay_CloseEndsProgram()
        ' A display for device 1 takes the place of the start screen: frmMain hides.
        Show(Tel(1, 59, 1001), "a.di4")
        Dim f1 = Disp("a.di4")
        Assert.False(mMain.Visible)
        ' Device 17 gets another display, and showing it hides the first.
        Show(Tel(17, 90), "b.di4")
        Assert.False(f1.Visible)
        Dim f2 = Disp("b.di4")
        Dim iClosing = 0
        ' The handler cancels, so frmMain stays for Dispose; the count shows that the display's
        ' Close reached frmMain exactly once.
        AddHandler mMain.FormClosing, Sub(s, e)
                                          iClosing += 1 : e.Cancel = True
                                      End Sub
        Click(f2, "MnuCloseToolStripMenuItem")
        Assert.Equal(1, iClosing)
    End Sub

    <Fact>
    Public Sub Save_Autosave_Framing()
        Dim t = Tel(1, 59, 1001)
        Show(t, "a.di4")
        Dim sSave = Path.Combine(mDir, "s.di4")
        MakeDesktopFolder()
        ' The save dialog is answered by typing the path into its editable combo box and pressing
        ' Save; the confirmation that follows gets OK and names the file.
        Modal(Sub() Click(Disp("a.di4"), "MnuSaveToolStripMenuItem"),
              New Action(Of Form)(Sub(fm)
                                      AllOf(fm).OfType(Of ComboBox)().First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = sSave
                                      AllOf(fm).OfType(Of Button)().First(Function(x) x.Text = "Save").PerformClick()
                                  End Sub), "OK")
        Assert.EndsWith(sSave, mSeen.Last())
        ' The saved file holds the text format of the telegram, the same as Log.
        Assert.Equal(Log(t), File.ReadAllText(sSave))
        ' With a name and False, MakeSaveString writes name.di4 into gsDiag4UserDirAutoSave, which
        ' New pointed at mDir.
        Run(mMain, "MakeSaveString", t, "auto", False)
        Assert.Equal(Log(t), File.ReadAllText(Path.Combine(mDir, "auto.di4")))
        ' evMakeDataTX: short frame with CRC, extended frame above 254 bytes
        Dim sPort = Port()
        ' A six-byte request with CRC grows to eight bytes, so the frame is 02 08, the six bytes,
        ' CRC, sum: 12 bytes.
        Run(mMain, "MakeDataTX", New Byte() {7, 1, 0, 0, 0, 0}, True)
        ' 300 bytes without CRC need the extended head 02 FF 01 2C, then the bytes and the sum:
        ' 306 bytes, 318 in the file.
        Run(mMain, "MakeDataTX", Enumerable.Repeat(CByte(9), 300).ToArray(), False)
        Dim a = File.ReadAllBytes(sPort)
        Assert.Equal(New Byte() {2, 8, 7, 1, 0, 0, 0, 0}, a.Take(8))
        ' CRCCheck over a(2..9) covers payload and CRC; TstChkSum over the first 12 bytes covers
        ' the whole short frame.
        Assert.True(CBool(Chk("CRCCheck", a, 2, 9)) And CBool(Chk("TstChkSum", a.Take(12).ToArray())))
        Assert.Equal(New Byte() {2, 255, 1, 44, 9}, a.Skip(12).Take(5))
        Assert.Equal(12 + 306, a.Length)
        Assert.True(CBool(Chk("TstChkSum", a.Skip(12).ToArray())))
    End Sub

    <Fact>
    Public Sub Temperature_Units_Help_Report_Logger()
        Show(Tel(1, 59, 1001), "a.di4")
        Dim fd = Disp("a.di4"), st = Settings(), iTemp = M(st, "Temperature"), iUnits = M(st, "Units")
        ' Fahrenheit stores Temperature 1 and Imperial stores Units 2; Celsius and Metric then set
        ' 0 and 1 back.
        Click(fd, "MnuFahrenheitToolStripMenuItem") : Click(fd, "MnuImperialToolStripMenuItem")
        Assert.Equal(CByte(1), M(st, "Temperature")) : Assert.Equal(2, M(st, "Units"))
        Click(fd, "MnuCelsiusToolStripMenuItem") : Click(fd, "MnuMetricToolStripMenuItem")
        Assert.Equal(CByte(0), M(st, "Temperature")) : Assert.Equal(1, M(st, "Units"))
        Run(mMain, "SettingUnitsSave", iUnits) : Run(mMain, "SettingTemperatureSave", iTemp)
        ' no help pages here: Label44
        Modal(Sub() Click(fd, "MnuHelpToolStripMenuItem1"))
        Assert.Equal("DIAG 4.0|" & Txt(44), mSeen.Last())
        ' report: comment dialog, then the RTX report window
        Modal(Sub() Click(fd, "MnuCreateToolStripMenuItem"), "OK")
        Dim r = F("frmReportRTX")
        Assert.True(r.Visible)
        Assert.NotNull(CType(M(r, "picReport"), PictureBox).Image)
        r.Close()
        ' logger: shown by the display's menu, fed through evLogData, closing asks first
        Click(fd, "MnuLoggerShowToolStripMenuItem")
        Dim lg = F("frmLog")
        Assert.True(lg.Visible And CBool(M(mMain, "gblnLogOpen")))
        ' The display's log event handler is called directly with one value; the logger title
        ' takes StringValue3 and LongValue, the grid's second cell the first StringArray2 entry.
        Run(mMain, "mM01HDisplay_evLogData", Nothing, New M01HTPS.clsCommonEventArgs With {.StringValue = "", .StringValue2 = "L",
            .IntegerValue = 5, .StringArray = {"Smoke"}, .StringArray2 = {"0.06"}, .StringValue3 = "Dev", .LongValue = 1002})
        Assert.StartsWith("Logger - Dev", lg.Text) : Assert.EndsWith("1002", lg.Text)
        Assert.Equal("0.06", CType(M(lg, "DataGridView1"), DataGridView).Rows(0).Cells(1).Value)
        ' Closing the logger asks first; Yes lets it close and clears gblnLogOpen.
        Modal(Sub() lg.Close(), "Yes")
        Assert.False(CBool(M(mMain, "gblnLogOpen")))
    End Sub

    <Fact>
    Public Sub Rules_TextFormat_BothWays()
        ' Three bytes give all three as text, while a two-byte array gives "".
        Assert.Equal("&H02 &H0A &HFF ", Run(mMain, "Data2Log", New Byte() {2, 10, 255}))
        Assert.Equal("", Run(mMain, "Data2Log", New Byte() {2, 10}))
        ' what MakeSaveString writes, LoadDeviceDataFile reads back
        Run(mMain, "MakeSaveString", Tel(1, 59, 4711), "r", False)
        Run(mMain, "LoadDeviceDataFile", Path.Combine(mDir, "r.di4"))
        Assert.Contains("4711", Disp("r.di4").Text)
    End Sub

    <Fact>
    Public Sub Rules_XmlFormat_RowsTablesErrors()
        ' the result is the table count; a row without the last separator gives all its bytes
        Dim sFile = Path.Combine(mDir, "x.xml")
        File.WriteAllText(sFile, Xml(Tel(1, 59, 4712)))
        ' One table read gives 1.
        Assert.Equal(1, Run(mMain, "LoadXMLData", sFile))
        Assert.Contains("4712", Disp("x.xml").Text)
        ' a table of two columns, and no XML at all: -1 and Label37 each
        File.WriteAllText(sFile, "<DIAG4><Tel><A>H02</A><B>H03</B></Tel></DIAG4>")
        Modal(Sub() Assert.Equal(-1, Run(mMain, "LoadXMLData", sFile)))
        File.WriteAllText(sFile, "DIAG4")
        Modal(Sub() Assert.Equal(-1, Run(mMain, "LoadXMLData", sFile)))
        Assert.Equal(2, mSeen.Where(Function(x) x.EndsWith(Txt(37))).Count())
    End Sub

    <Fact>
    Public Sub Rules_CultureChoiceInNew()
        Dim st = Settings(), iLang = M(st, "CultureNumber"), ui = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            ' stored number, system UI culture -> language, UI culture
            For Each sCase In {"3 en-US 3 fr-FR", "0 de-DE 1 de-DE", "9 nl-NL 15 nl-NL", "0 en-US 2 en-GB", "0 de-AT 2 en-GB"}
                Dim p = sCase.Split(" "c)
                SetM(st, "CultureNumber", CByte(p(0)))
                Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(p(1))
                ' A new frmMain per case, not the default instance, so New runs again; the whole
                ' case string is compared, so a failure shows which case.
                Using fm As New DIAG4.frmMain
                    Assert.Equal(sCase, p(0) & " " & p(1) & " " & CStr(M(fm, "giLanguageID")) & " " & Threading.Thread.CurrentThread.CurrentUICulture.Name)
                End Using
            Next
        Finally
            SetM(st, "CultureNumber", iLang) : Threading.Thread.CurrentThread.CurrentUICulture = ui
        End Try
    End Sub

    <Fact>
    Public Sub ChecksumAndCrc_RoundTrip()
        ' Payload 07 01 00 00 00 00: the sum 2 + 6 + 7 + 1 = 16 is written as 00 10.
        Dim a() As Byte = Frame(New Byte() {7, 1, 0, 0, 0, 0})
        Assert.Equal(New Byte() {2, 6, 7, 1, 0, 0, 0, 0, 0, 16}, a)
        Assert.True(CBool(Chk("TstChkSum", a)))
        ' Changing one byte breaks the sum.
        a(4) = 9
        Assert.False(CBool(Chk("TstChkSum", a)))
        ' A frame too short to hold a sum, and Nothing, are both refused.
        Assert.False(CBool(Chk("TstChkSum", New Byte() {2, 2})))
        Assert.False(CBool(Chk("TstChkSum", New Object() {Nothing})))
        ' the sum wraps at 16 bits
        Dim aLong() As Byte = Frame(Enumerable.Repeat(CByte(255), 300).ToArray())
        Assert.True(CBool(Chk("TstChkSum", aLong)))
        Assert.Equal((2 + 255 + 1 + 44 + 300 * 255) And &HFFFF, aLong(304) * 256 + aLong(305))
        ' CRC-16/CCITT-FALSE of "123456789" is &H29B1, written high byte first after a(iStart..iEnd-2)
        Dim aCrc() As Byte = New Byte() {0, 0}.Concat(Text.Encoding.ASCII.GetBytes("123456789")).Concat(New Byte() {0, 0}).ToArray()
        ' iStart 2 and iEnd 12: the nine ASCII bytes are a(2..10) and the CRC goes into a(11..12).
        Dim args() As Object = {aCrc, 2, 12}
        Chk("CRCCreate", args)
        aCrc = CType(args(0), Byte())
        Assert.Equal(New Byte() {&H29, &HB1}, aCrc.Skip(11).ToArray())
        Assert.True(CBool(Chk("CRCCheck", aCrc, 2, 12)))
        ' Changing one covered byte makes CRCCheck fail.
        aCrc(5) = 0
        Assert.False(CBool(Chk("CRCCheck", aCrc, 2, 12)))
    End Sub

    <Fact>
    Public Sub TelegramScan_FindsFrameAmongNoise()
        ' The frame starts at 3, after 55 02 AA: the lone 02 there begins no frame with a right
        ' sum, and the trailing 02 09 01 is too short to be one.
        Dim aFrame() As Byte = Frame(New Byte() {22, 1, 2, 3})
        Assert.Equal(New Long() {0, 3, 3 + aFrame.Length - 1}, Scan(New Byte() {&H55, 2, &HAA}, aFrame, New Byte() {2, 9, 1}))
        ' Two 02 bytes start no complete frame with a right sum, so the result is -1.
        Assert.Equal(-1, Scan(New Byte() {&H55, 2, 40, 1, 2, 3}, New Byte() {2, 5})(0))
    End Sub

    <Fact>
    Public Sub TelegramScan_EchoThenReply_GivesReply()
        ' The echo carries serial 0 and the reply a serial; the scan returns the reply, after the
        ' echo, and the trailing reset 02 00 00 02 is passed over.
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
        ' 269 bytes exceed 254, so the frame takes the extended head; device 6 is one whose status
        ' is 269 bytes in CheckSize.
        Dim aPayload() As Byte = Enumerable.Range(0, 269).Select(Function(i) CByte(i And 255)).ToArray()
        aPayload(0) = 6
        Dim aFrame() As Byte = Frame(aPayload)
        Assert.Equal(CByte(255), aFrame(1))
        ' After one leading zero the frame starts at 1; the end reported is aFrame.Length, the
        ' last index of the frame in the joined bytes.
        Assert.Equal(New Long() {0, 1, aFrame.Length}, Scan(New Byte() {0}, aFrame))
    End Sub

    <Fact>
    Public Sub TelegramScan_BrokenSum_NoFrame()
        Dim aFrame() As Byte = Frame(New Byte() {17, 5, 6, 7})
        ' Flipping the lowest bit of the last sum byte is enough for no frame: result -1, start
        ' and end left at -7.
        aFrame(aFrame.Length - 1) = CByte(aFrame(aFrame.Length - 1) Xor 1)
        Assert.Equal(New Long() {-1, -7, -7}, Scan(aFrame))
    End Sub

End Class
