Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Threading
Imports Xunit

''' <summary>The live line through frmMain as the program joins it: a socat pty pair made here, one
''' end linked as COM1 in a fresh directory and put under frmMain's serial port (Mono's SerialPort
''' cannot open a pty without the modem-line shim, which cannot be preloaded into a running test,
''' so its stream is set onto the pty's descriptor), the other end written and read by the test.
''' frmMain's own timers read, check, stamp and dispatch what arrives.</summary>
Public Class LiveTests
    Implements IDisposable

    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
    Private Shared ReadOnly mAsm As Assembly = Assembly.Load("DIAG4")
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), "live" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mSocat As Process
    Private mMain As Form
    Private mFarIn, mFarOut As FileStream
    ''' <summary>Everything read at the far end.</summary>
    Private ReadOnly mRx As New List(Of Byte)

    Public Sub New()
        Directory.CreateDirectory(mDir)
        mSocat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0}/COM1 pty,raw,echo=0,link={0}/DEV", mDir)) With {.UseShellExecute = False})
        Try
            Setup()
        Catch
            mSocat.Kill() : Throw
        End Try
    End Sub

    Private Sub Setup()
        Dim sw = Stopwatch.StartNew()
        While Not (File.Exists(Path.Combine(mDir, "COM1")) And File.Exists(Path.Combine(mDir, "DEV"))) And sw.ElapsedMilliseconds < 5000 : Thread.Sleep(20) : End While
        mFarIn = New FileStream(Path.Combine(mDir, "DEV"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        mFarOut = New FileStream(Path.Combine(mDir, "DEV"), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim t As New Thread(Sub()
                                Dim b(4095) As Byte, n As Integer
                                Try
                                    Do
                                        n = mFarIn.Read(b, 0, b.Length)
                                        SyncLock mRx : mRx.AddRange(b.Take(n)) : End SyncLock
                                    Loop While n > 0
                                Catch
                                End Try
                            End Sub) With {.IsBackground = True}
        t.Start()
        Dim forms As Object = mAsm.GetType("DIAG4.My.MyProject").GetProperty("Forms", BF).GetValue(Nothing, Nothing)
        mMain = CType(forms.GetType().GetProperty("frmMain", BF).GetValue(forms, Nothing), Form)
        CType(M(mMain, "tmrBlankCommand"), Windows.Forms.Timer).Enabled = False
        ' frmMain's port on the pty end COM1, as SerialPort.Open would leave it
        Dim sp = CType(M(mMain, "objSerialPort"), IO.Ports.SerialPort)
        Dim fs As New FileStream(Path.Combine(mDir, "COM1"), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim st = GetType(IO.Ports.SerialPort).Assembly.GetType("System.IO.Ports.SerialPortStream")
        Dim o = FormatterServices.GetUninitializedObject(st)
        st.GetField("fd", BF).SetValue(o, CInt(fs.SafeFileHandle.DangerousGetHandle()))
        st.GetField("write_timeout", BF).SetValue(o, -1)
        GC.SuppressFinalize(fs.SafeFileHandle) : fs.SafeFileHandle.SetHandleAsInvalid() : GC.SuppressFinalize(fs)
        GetType(IO.Ports.SerialPort).GetField("stream", BF).SetValue(sp, o)
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(sp, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GetType(IO.Ports.SerialPort).GetField("is_open", BF).SetValue(M(mMain, "objSerialPort"), False)
        M(mMain, "mblnCloseDisplayOnly") = True
        For Each s In {"mM01HDisplay", "mM07HDisplay"}
            Dim d = M(mMain, s)
            If d IsNot Nothing Then d.DisplayClose()
        Next
        mMain.Dispose()
        mSocat.Kill() : mSocat.WaitForExit()
        mFarIn.Dispose() : mFarOut.Dispose()
        Try : Directory.Delete(mDir, True) : Catch : End Try
    End Sub

    Private Shared Property M(o As Object, s As String) As Object
        Get
            Dim p = o.GetType().GetProperty(s, BF)
            Return If(p IsNot Nothing, p.GetValue(o, Nothing), o.GetType().GetField(s, BF).GetValue(o))
        End Get
        Set(v As Object)
            o.GetType().GetField(s, BF).SetValue(o, v)
        End Set
    End Property

    ''' <summary>Lets frmMain's timers run until cond holds or 5 s have passed.</summary>
    Private Shared Function Pump(cond As Func(Of Boolean)) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do Until cond() Or sw.ElapsedMilliseconds > 5000
            Application.DoEvents() : Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    Private Function Far() As String
        SyncLock mRx : Return BitConverter.ToString(mRx.ToArray()) : End SyncLock
    End Function

    ''' <summary>Writes a 1HTPS status telegram (serial 1001) at the far end, stray bytes first, and
    ''' waits for frmMain to hand it to the display; returns the display form.</summary>
    Private Function Status() As Form
        Dim a(51) As Byte
        a(0) = 2 : a(1) = 48 : a(2) = 1 : a(3) = &HE9 : a(4) = 3
        Dim s = a.Take(50).Sum(Function(b) CInt(b))
        a(50) = CByte(s >> 8) : a(51) = CByte(s And 255)
        mFarOut.Write({&H55, &HAA, 2}, 0, 3) : mFarOut.Write(a, 0, a.Length) : mFarOut.Flush()
        Assert.True(Pump(Function() M(mMain, "mM01HDisplay") IsNot Nothing))
        Return CType(M(M(mMain, "mM01HDisplay"), "mDisplay"), Form)
    End Function

    <Fact>
    Public Sub Live_TelegramAtFarEnd_ReachesDisplay_SearchStops()
        Assert.True(Pump(Function() Far().Contains("02-00-00-02")))   ' the search's reset on the line
        Dim f = Status()
        Assert.True(Pump(Function() CType(M(f, "lblSerialDevice"), Control).Text = "1001"))
        Assert.False(CType(M(mMain, "tmrDeviceSearch"), Windows.Forms.Timer).Enabled)
    End Sub

    <Fact>
    Public Sub Live_DisplayCommand_LeavesPort()
        Dim f = Status()
        Dim b = M(f, "btnResetAlarm")
        b.GetType().GetMethod("OnClick", BF).Invoke(b, {EventArgs.Empty})
        Assert.True(Pump(Function() Far().Contains("02-02-01-01-00-06")))
    End Sub

    <Fact>
    Public Sub Live_ChosenSerial_HeaderOnlyReplyIsNoEcho()
        ' a T-MS (device 7, serial 1020304h) answers, then the device search chooses serial 99
        Dim a() As Byte = {2, 8, 7, 1, 1, 2, 3, 4, 0, 0, 0, 0}
        a(11) = CByte(a.Take(10).Sum(Function(b) CInt(b)))
        mFarOut.Write(a, 0, a.Length) : mFarOut.Flush()
        Assert.True(Pump(Function() M(mMain, "mM07HDisplay") IsNot Nothing))
        Dim f = CType(M(M(mMain, "mM07HDisplay"), "mDisplay"), Form)
        M(f, "mSerialNumberChoosen") = 99UI : M(f, "mbytCmdNext") = CByte(1) : M(f, "mbLockSerialNumber") = False
        Dim sReq As String = "02-08-07-01-00-00-00-63-"
        Assert.True(Pump(Function() Far().Contains(sReq)))
        ' the device's reply to subcommand 1 is the request's own 12 bytes
        Dim iAt As Integer = Far().IndexOf(sReq) \ 3
        SyncLock mRx : a = mRx.Skip(iAt).Take(12).ToArray() : End SyncLock
        mFarOut.Write(a, 0, a.Length) : mFarOut.Flush()
        Assert.True(Pump(Function() CType(M(f, "lblSerialDevice"), Control).Text = "99"))
    End Sub

End Class
