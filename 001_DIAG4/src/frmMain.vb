' Runs the main window of a serial-port diagnostics tool. The constructor picks the UI culture
' before the designer code builds the form; the Load handler then opens the configured COM port
' and can load a data file named on the command line. Outgoing commands are framed by MakeDataTX
' and written by DataTx, which remembers the last real command so RcvDataGet can drop its echo.
' Incoming bytes are read once a timer tick passes with no new arrivals; the telegram is then cut
' out, stamped with the PC clock and handed to RcvDataShow, which routes it by its device number
' to a display module or form. tmrDisplay_Tick later swaps the visible display, the search and
' blank-command timers send pings and reset frames until a valid telegram arrives, and events
' raised by the display modules call back into the shared menu, settings, file, help and report
' members.
Imports System.Threading
Imports System.Globalization

Partial Public Class frmMain


#Region "Declarations"

    ' classes, constructors, forms, etc
    Friend gclsCR As New CommonRes.clsCommonRes
    ''' <summary>
    ''' Display modules are created on first use in RcvDataShow and released in tmrDisplay_Tick when
    ''' another layout takes over. WithEvents lets the handler regions at the end of the class
    ''' receive their requests. Several device numbers share one module: 5, 6, 12, 16 and 29 all
    ''' feed mM06HDisplay, and 8, 9, 20, 21 and 28 all feed mM08HDisplay.
    ''' </summary>
    Private WithEvents mM01HDisplay As M01HTPS.clsM01HTPSMain
    Private WithEvents mM06HDisplay As M06HTTS.clsM06HTTSMain
    Private WithEvents mM11HDisplay As M11HODA.clsM11HODAMain
    Private WithEvents mM07HDisplay As M07HTMS.clsM07HTMSMain
    Private WithEvents mM08HDisplay As M08HTTSLSN.clsM08HTTSLSNMain

    ' constants
    Private Const PROGRAM_NAME As String = "DIAG 4.0"
    ''' <summary>
    ''' LoadDeviceDataFile tries the XML reader only when the file text contains this keyword. Any
    ''' other content goes straight to the text byte parser.
    ''' </summary>
    Friend Const XML_KEYWORD As String = "DIAG4"
    ''' <summary>
    ''' These three folders are joined to the user's My Documents path in frmMain_Load. Only the
    ''' strings are built there; MakeSaveString creates the AutoSave folder the first time it needs
    ''' it.
    ''' </summary>
    Private Const USER_DIRECTORY_LOGGER As String = "DIAG4\Logger"
    Private Const USER_DIRECTORY_AUTOSAVE As String = "DIAG4\AutoSave"
    Private Const USER_DIRECTORY_EVENTS As String = "DIAG4\Events"
    ''' <summary>
    ''' Appended to the preset name when MakeSaveString autosaves without a dialog, so an autosaved
    ''' file always has this extension.
    ''' </summary>
    Friend Const FILE_EXTENSION As String = ".di4"
    Friend Const LOGGER_EXTENSION As String = ".txt"
    ''' <summary>
    ''' The load filter accepts both the older .di3 and the current .di4 extensions in one entry,
    ''' while the save filter only offers .di4. Both loaders read the same text or XML content,
    ''' whatever the extension.
    ''' </summary>
    Private Const FILE_FILTER_LOAD As String = "*.di3 *.di4|*.di3;*.di4|*.*|*.*"
    Friend Const FILE_FILTER_SAVE As String = "*.di4|*.di4|*.*|*.*"
    ''' <summary>
    ''' ShowHelp joins these as &lt;program folder&gt;\Help\dev&lt;device
    ''' number&gt;\&lt;culture&gt;\&lt;keyword&gt;.html.
    ''' </summary>
    Private Const HELPFILE_NAME As String = "DiagHelp"
    Private Const HELPFILE_DIRECTORY As String = "Help"

    ' global variables
    Friend gsAppVersion As String           ' program version number
    Friend gsAppBuild As String             ' program version build
    Friend gsCopyright As String
    Friend gsAppName As String
    ''' <summary>
    ''' Language number settled by the constructor. After a fallback it can differ from the number
    ''' stored in My.Settings; GetProgramSettings copies this settled value, not the stored one,
    ''' into SettingCultureNumberRead.
    ''' </summary>
    Friend giLanguageID As Integer
    Friend gsDiag4UserDirLogger As String
    Friend gsDiag4UserDirAutoSave As String
    Friend gsDiag4UserDirEvents As String
    ''' <summary>
    ''' Set by ShowLog. RcvDataShow passes it to every display as aParam(5) ("1" when open, "0"
    ''' otherwise), so it only affects telegrams handled after the log window was opened.
    ''' </summary>
    Friend gblnLogOpen As Boolean
    ''' <summary>
    ''' Set once a report form is shown. While it is True, CreateReport shows a message and refuses
    ''' to prepare a second report.
    ''' </summary>
    Friend gblnReportOpen As Boolean

    ' public variables
    Friend giHelpPositionTop As Integer
    ''' <summary>
    ''' ShowHelpWindow restores the saved position only when both top and left are nonzero, and the
    ''' saved size only when both height and width are nonzero. A window at exactly 0 on either axis
    ''' is therefore never repositioned.
    ''' </summary>
    Friend giHelpPositionLeft As Integer
    Friend giHelpPositionHeight As Integer
    Friend giHelpPositionWidth As Integer
    ''' <summary>
    ''' Once this is True, ShowDeviceNotSupportedMessage shows no further dialog. This class never
    ''' sets it back to False.
    ''' </summary>
    Friend gbShowDeviceNotSupportedMessage As Boolean = False

    ' local variables
    Private mblnCloseDisplayOnly As Boolean = False
    ''' <summary>
    ''' Report number kept between CreateReport and trmShowReport_Tick, because the timer delays the
    ''' actual report preparation.
    ''' </summary>
    Private miReportNumber As Integer
    ''' <summary>
    ''' Only element 0 is used. CmdLineInterpreter treats it as the path of a data file to load at
    ''' startup.
    ''' </summary>
    Private maCmdLineArg() As String
    Private miCmdLineArgCount As Integer = 0
    Private mdlgSaveFileDialog As New SaveFileDialog
    Private mdlgOpenFileDialog As New OpenFileDialog
    ''' <summary>
    ''' Set by the DataReceived handler and cleared by tmrRXDelay_Tick just before RcvDataGet runs.
    ''' It is only a signal that new data arrived; the byte count is read from the port itself.
    ''' </summary>
    Private mbDataReceived As Boolean = False
    ''' <summary>
    ''' miDeviceDisplay is the layout currently shown, and miDeviceNumber is the layout wanted by
    ''' the last accepted telegram. tmrDisplay_Tick compares the two and switches displays when they
    ''' differ. Both start at 0, which stands for the start screen.
    ''' </summary>
    Private miDeviceDisplay As Integer = 0
    Private miDeviceNumber As Integer = 0

    ' enum
    Enum udtDevice As Integer
        ''' <summary>
        ''' The values match the device number byte checked in RcvDataShow. tmrDisplay_Tick only
        ''' acts on the layout numbers TPS, TTSa, TMS, TTS_LSN, ODA, GsOsa and TMuS, because
        ''' RcvDataShow maps every other number onto one of these.
        ''' </summary>
        TPS = 1
        TP3 = 5
        TTSa = 6
        TMS = 7
        TTS_LSN = 8
        TPS_LSN = 9
        TRS = 10
        TP4 = 12
        TMS_LSN = 14
        TP5 = 16
        ODA = 17
        ODP = 18
        TRSa = 19
        TPS_LSN_VA = 20
        TPS_LSN_IA = 21
        GsOsa = 22
        TMuS = 24
        TFS = 26
        TFS_LSN = 28
        TP5RS1 = 29
    End Enum

#End Region


#Region "Form"

    'notify icons
    Private mobjTXicon As Icon
    ''' <summary>
    ''' These copies of the design-time icons of the hidden tray icons are swapped into NotifyIconRX
    ''' by tmrNotifyIcon_Tick. Only NotifyIconRX is shown in the tray.
    ''' </summary>
    Private mobjRXicon As Icon
    Private mobjNOicon As Icon
    Private mobjONicon As Icon
    Private mobjTXRXicon As Icon
    Private mobjTXRXONicon As Icon

    'variables to store command data
    Private mabytLastSendTelegram(3) As Byte

    'constructor
    Public Sub New()
        ' The arguments are copied first so that maCmdLineArg is ready when frmMain_Load calls
        ' CmdLineInterpreter.
        ParseCmdLineArgs()
        ' bSupported stays True when the stored number is one of the five known languages. It is
        ' cleared only when neither the stored number nor the system UI culture matches, or when
        ' reading the setting throws; the code below then falls back to English.
        Dim bSupported As Boolean = True
        Try
            'get culture number from settings
            giLanguageID = My.Settings.CultureNumber
            ' Each known language sets the thread's UI culture explicitly. InitializeComponent,
            ' called below, loads the localized designer resources for that culture.
            Select Case giLanguageID
                Case gclsCR.M_LANGUAGE_DE
                    'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("de-DE", False)
                Case gclsCR.M_LANGUAGE_EN
                    'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-GB", False)
                Case gclsCR.M_LANGUAGE_FR
                    'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("fr-FR", False)
                Case gclsCR.M_LANGUAGE_RU
                    'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("ru-RU", False)
                Case gclsCR.M_LANGUAGE_NL
                    'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("nl-NL", False)
                ' Any other stored number falls back to the operating system's UI culture. The
                ' five tests run in order, so the last match wins. For example, "fr-FR" selects
                ' French, while "en-US" matches none of them and ends in the English fallback
                ' below.
                Case Else
#Region "Set language according to UICulture"
                    ' flag as unsupported until a matching culture is found
                    bSupported = False
                    If CultureInfo.CurrentUICulture.Name.Contains("de-DE") Then
                        bSupported = True
                        giLanguageID = gclsCR.M_LANGUAGE_DE
                    End If
                    If CultureInfo.CurrentUICulture.Name.Contains("en-GB") Then
                        bSupported = True
                        giLanguageID = gclsCR.M_LANGUAGE_EN
                    End If
                    If CultureInfo.CurrentUICulture.Name.Contains("fr-FR") Then
                        bSupported = True
                        giLanguageID = gclsCR.M_LANGUAGE_FR
                    End If
                    If CultureInfo.CurrentUICulture.Name.Contains("ru-RU") Then
                        bSupported = True
                        giLanguageID = gclsCR.M_LANGUAGE_RU
                    End If
                    If CultureInfo.CurrentUICulture.Name.Contains("nl-NL") Then
                        bSupported = True
                        giLanguageID = gclsCR.M_LANGUAGE_NL
                    End If
#End Region
            End Select
        Catch ex As Exception
            ' A failure to read My.Settings is treated like an unknown language, so the program
            ' still starts, in English.
            bSupported = False
        End Try
        If bSupported = False Then
            ' reset language to english

            'this line needs to be in conjunction with code in sub-module "modDeclare" for the webbrowser in frmHelp
            giLanguageID = gclsCR.M_LANGUAGE_EN
            ' The culture must be set before InitializeComponent. The form's resources are loaded
            ' for the culture current at that call, and changing it later would not relabel the
            ' controls.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-GB", False)
        End If
        'InitializeComponent(); after setting the culture settings!!!
        InitializeComponent()
        ' The start screen reuses the image of picMain as the whole form's background.
        Me.BackgroundImage = Me.picMain.Image
    End Sub

    ''' <summary>
    ''' Runs after the constructor. It sets up version strings, user folders, localized labels, tray
    ''' icons and registry values first. GetProgramSettings then opens the port, and only after that
    ''' may CmdLineInterpreter load a file; that load closes the port before reading.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' hide measurement pos labels
        Label1.Visible = False
        ' Label1 to Label3 are hidden at start. Nothing else in this class touches them.
        Label2.Visible = False
        Label3.Visible = False

        ' set program name and version with build number
        Dim sVersion As String
        ' The minor version is kept in its own variable only to feed the formatting below.
        Dim iVersionMinor As Integer
        With My.Application.Info
            gsAppName = PROGRAM_NAME
            gsAppBuild = .Description
            gsCopyright = .Copyright
            iVersionMinor = .Version.Minor
            ' Each part is padded with Format$. For example, version 4.2.7 becomes "V4.02.07": the
            ' major part is unpadded, and minor and build get at least two digits.
            gsAppVersion = "V" & Format$(.Version.Major, "0") & "." & Format$(iVersionMinor, "00") & "." & Format$(.Version.Build, "00")
        End With

        ' set user directories
        gsDiag4UserDirLogger = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & USER_DIRECTORY_LOGGER
        ' SpecialDirectories.MyDocuments resolves the current user's documents folder, so each
        ' Windows user gets separate Logger, AutoSave and Events folders.
        gsDiag4UserDirAutoSave = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & USER_DIRECTORY_AUTOSAVE
        gsDiag4UserDirEvents = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & USER_DIRECTORY_EVENTS

        ' set description
        lblStartScreenPrgDescription.Text = frmMainText.Label14.Text

        ' set program name
        lblStartScreenPrgName.Text = PROGRAM_NAME

        ' set led labels
        lblLED_TX.Text = frmMainText.Label27.Text
        ' All visible texts come from frmMainText, a form whose labels hold the localized strings.
        ' The label numbers must stay in step with that form.
        lblLED_RX.Text = frmMainText.Label28.Text

        ' set menustrip labels
        MnuFileToolStripMenuItem.Text = frmMainText.Label2.Text
        ' Menu captions are assigned in code as well, from the same text form, so they follow the
        ' culture chosen in the constructor.
        MnuLoadToolStripMenuItem.Text = frmMainText.Label3.Text
        MnuCloseToolStripMenuItem.Text = frmMainText.Label4.Text
        MnuSettingsToolStripMenuItem.Text = frmMainText.Label5.Text
        MnuCOMPortToolStripMenuItem.Text = frmMainText.Label6.Text
        MnuLanguageToolStripMenuItem.Text = frmMainText.Label7.Text
        MnuHelpToolStripMenuItem.Text = frmMainText.Label8.Text
        MnuInfoToolStripMenuItem.Text = frmMainText.Label9.Text

        ' set background color
        Me.Text = gsAppName
        ' The form title is the fixed program name, not the localized description.
        Me.BackColor = Color.White

        ' assign notify icons
        mobjTXicon = Me.NotifyIconTX.Icon
        ' The icons are captured once, because tmrNotifyIcon_Tick later overwrites
        ' NotifyIconRX.Icon and would otherwise lose its original image.
        mobjRXicon = Me.NotifyIconRX.Icon
        mobjNOicon = Me.NotifyIconNO.Icon
        mobjONicon = Me.NotifyIconON.Icon
        mobjTXRXicon = Me.NotifyIconTXRX.Icon
        mobjTXRXONicon = Me.NotifyIconTXRXonline.Icon

        ' set notify icons
        NotifyIconTX.Visible = False
        ' Only NotifyIconRX is visible; the other tray icons exist just to supply their icons.
        NotifyIconRX.Visible = True
        NotifyIconNO.Visible = False
        NotifyIconON.Visible = False
        NotifyIconTXRX.Visible = False
        NotifyIconTXRXonline.Visible = False
        NotifyIconRX.Text = gsAppName

        ' set registry entries
        Try
            ' The version and install folder are written under HKEY_CURRENT_USER on every start,
            ' and also under HKEY_LOCAL_MACHINE when the user is in the Administrators role. Any
            ' registry failure is ignored, so a restricted registry never stops startup.
            sVersion = gsAppVersion
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zenlalio\Diag4", "Version", sVersion)
            sVersion = My.Application.Info.DirectoryPath
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zenlalio\Diag4", "Path", sVersion)
            If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
                sVersion = gsAppVersion
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Zenlalio\Diag4", "Version", sVersion)
                sVersion = My.Application.Info.DirectoryPath
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Zenlalio\Diag4", "Path", sVersion)
            End If
        Catch ex As Exception
        End Try

        ' The settings must be read before the command line is handled: RcvDataShow, reached from
        ' a file load, reads the culture, temperature and unit values copied here.
        GetProgramSettings()
        ' A file given on the command line is shown right away, before any live data arrives.
        CmdLineInterpreter()

        ' set timer default values
        tmrBlankCommand.Tag = 0

    End Sub

    ''' <summary>
    ''' With no arguments, maCmdLineArg stays Nothing and miCmdLineArgCount stays 0, which
    ''' CmdLineInterpreter checks before indexing the array.
    ''' </summary>
    Private Sub ParseCmdLineArgs()

        ' The count is cached because CmdLineInterpreter uses it as the guard instead of the
        ' array.
        miCmdLineArgCount = My.Application.CommandLineArgs.Count
        If miCmdLineArgCount > 0 Then
            ReDim maCmdLineArg(miCmdLineArgCount - 1)
            Dim i As Integer
            For i = 0 To miCmdLineArgCount - 1
                maCmdLineArg(i) = My.Application.CommandLineArgs(i)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Only the first argument is used. A path that does not exist is ignored quietly, and any
    ''' exception from loading is swallowed, so a bad argument never blocks startup.
    ''' </summary>
    Private Sub CmdLineInterpreter()

        Dim sFileToLoad As String
        Try
            If miCmdLineArgCount > 0 Then
                sFileToLoad = maCmdLineArg(0)
                If My.Computer.FileSystem.FileExists(sFileToLoad) Then
                    LoadDeviceDataFile(sFileToLoad)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region "Settingwrapper"

    ''' <summary>
    ''' Each setting follows the same pattern. A Friend property has a private setter and is backed
    ''' by a field, and a Save method updates the field, writes My.Settings and persists it. Other
    ''' classes can therefore read a setting but change it only through the Save methods.
    ''' </summary>
    Private mSettingCultureNumber As Byte
    Friend Property SettingCultureNumberRead() As Byte
        Get
            SettingCultureNumberRead = mSettingCultureNumber
        End Get
        Private Set(ByVal Value As Byte)
            mSettingCultureNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' The in-memory value is set before My.Settings is written. If saving throws, the running
    ''' session keeps the new value while the stored one may stay old. The exception is swallowed by
    ''' the bare Return.
    ''' </summary>
    Friend Sub SettingCultureNumberSave(bytCultureNumber As Byte)

        Try
            SettingCultureNumberRead = bytCultureNumber
            My.Settings.CultureNumber = bytCultureNumber
            My.Settings.Save()
        Catch ex As Exception
            Return
        End Try

    End Sub

    Private mSettingCOMPort As Byte
    Friend Property SettingCOMPortRead() As Byte
        Get
            SettingCOMPortRead = mSettingCOMPort
        End Get
        Private Set(ByVal Value As Byte)
            mSettingCOMPort = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the COM port number. GetProgramSettings only opens ports 1 to 16, so a value outside
    ''' that range leaves the port closed at the next start.
    ''' </summary>
    Friend Sub SettingCOMPortSave(bytCOMPortNumber As Byte)

        Try
            SettingCOMPortRead = bytCOMPortNumber
            My.Settings.COMPort = bytCOMPortNumber
            My.Settings.Save()
        Catch ex As Exception
            Return
        End Try

    End Sub

    Private mSettingTemperature As Byte
    Friend Property SettingTemperatureRead() As Byte
        Get
            SettingTemperatureRead = mSettingTemperature
        End Get
        Private Set(ByVal Value As Byte)
            mSettingTemperature = Value
        End Set
    End Property

    ''' <summary>
    ''' Called when a display raises evSetTemperature. The new value reaches displays as aParam(2)
    ''' with the next telegram RcvDataShow handles.
    ''' </summary>
    Friend Sub SettingTemperatureSave(bytTemperature As Byte)

        Try
            SettingTemperatureRead = bytTemperature
            My.Settings.Temperature = bytTemperature
            My.Settings.Save()
        Catch ex As Exception
            Return
        End Try

    End Sub

    Private mSettingUnits As Integer
    Friend Property SettingUnitsRead() As Integer
        Get
            SettingUnitsRead = mSettingUnits
        End Get
        Private Set(ByVal Value As Integer)
            mSettingUnits = Value
        End Set
    End Property

    ''' <summary>
    ''' Called when a display raises evSetUnit. It is passed on as aParam(3); a stored 0 is read
    ''' back as 1 by GetProgramSettings.
    ''' </summary>
    Friend Sub SettingUnitsSave(iUnits As Integer)

        Try
            SettingUnitsRead = iUnits
            My.Settings.Units = iUnits
            My.Settings.Save()
        Catch ex As Exception
            Return
        End Try

    End Sub

#End Region


#Region "Settings"

    ''' <summary>
    ''' Copies the settings into the wrapper properties and opens the serial port. It runs once from
    ''' frmMain_Load, after which RcvDataShow and the display modules read the wrapper values.
    ''' </summary>
    Private Sub GetProgramSettings()

        ' The constructor's settled language is used rather than My.Settings.CultureNumber, so a
        ' fallback to English is also what the displays receive.
        SettingCultureNumberRead = giLanguageID
        SettingCOMPortRead = My.Settings.COMPort
        SettingTemperatureRead = My.Settings.Temperature
        ' A stored units value of 0 is replaced by 1, so displays never receive "0" in aParam(3).
        If My.Settings.Units = 0 Then
            SettingUnitsRead = 1
        Else
            SettingUnitsRead = My.Settings.Units
        End If
        ' open com port
        Try
            ' The port is closed first so that a port already open does not make Open throw. Only
            ' COM1 to COM16 are accepted: a stored 3 opens "COM3", and 0 or 17 leaves the port
            ' closed. An Open failure, such as a port in use, is swallowed and the port stays
            ' closed.
            CloseCOMPort()
            If SettingCOMPortRead >= 1 And SettingCOMPortRead <= 16 Then
                objSerialPort.PortName = "COM" & CStr(SettingCOMPortRead)
                objSerialPort.Open()
            End If
        Catch exError As Exception
        End Try
    End Sub

#End Region


#Region "Menu"

    ''' <summary>
    ''' Passing an empty path makes LoadDeviceDataFile show the open dialog.
    ''' </summary>
    Private Sub MnuLoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuLoadToolStripMenuItem.Click
        LoadDeviceDataFile("")
    End Sub

    Private Sub MnuCloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCloseToolStripMenuItem.Click
        CloseProgram()
    End Sub

    Private Sub MnuCOMPortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuCOMPortToolStripMenuItem.Click
        ChangeInterface()
    End Sub


    Private Sub MnuLanguageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuLanguageToolStripMenuItem.Click
        ChangeLanguage()
    End Sub

    Private Sub MnuInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MnuInfoToolStripMenuItem.Click
        ShowProgramInfo("", "")
    End Sub

    ''' <summary>
    ''' The dialog receives the live objSerialPort and works on that object. The port settings of
    ''' this form therefore change in place, without a reload here.
    ''' </summary>
    Friend Sub ChangeInterface()
        With frmDialogPorts
            .InitCOMPort(objSerialPort)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' The menu path passes a one-element array holding 0, while the display modules pass their own
    ''' lists through ChangeLanguageFiltered. Both end in the same dialog.
    ''' </summary>
    Friend Sub ChangeLanguage()
        Dim aUnsupportedLanguage(0) As Byte
        aUnsupportedLanguage(0) = 0
        ShowChangeLanguageDialog(aUnsupportedLanguage)
    End Sub

    Friend Sub ChangeLanguageFiltered(ByVal aUnsupportedLanguages As Byte())
        ShowChangeLanguageDialog(aUnsupportedLanguages)
    End Sub

    ''' <summary>
    ''' The stored number is read before and after the dialog. If the first read fails, iLanguageID
    ''' stays 0, and any stored value other than 0 counts as a change. A change only plays a sound
    ''' and shows the restart dialog, because the culture is applied only in the constructor.
    ''' </summary>
    Private Sub ShowChangeLanguageDialog(ByVal aUnsupportedLanguages As Byte())

        Dim iLanguageID As Integer
        Try
            iLanguageID = My.Settings.CultureNumber
        Catch ex As Exception
        End Try
        ' The filter is set before ShowDialog so the dialog can use the list while it is shown.
        With frmDialogLanguage
            .LanguageFilter(aUnsupportedLanguages)
            .ShowDialog()
        End With
        Try
            If iLanguageID <> My.Settings.CultureNumber Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                frmDialogRestart.ShowDialog()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The info text is built from the localized description, the program name and the version
    ''' string from frmMain_Load. The display info label is cleared on every call.
    ''' </summary>
    Friend Sub ShowProgramInfo(ByVal sDeviceDisplayName As String, ByVal sDeviceDisplayVersion As String)

        Dim sProgramInfoText As String = ""
        Try
            With frmDialogInfo
                .lblDIAGInfo.Text = frmMainText.Label14.Text & " " & gsAppName & ", " & gsAppVersion & sProgramInfoText
                .lblDisplayInfo.Text = ""
                .lblCopyright.Text = gsCopyright
                .ShowDialog()
            End With
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When mblnCloseDisplayOnly is set, a close request only clears the flag and leaves the
    ''' program running. tmrDisplay_Tick sets the flag just before it closes a display, so a close
    ''' request that arrives while a display is being swapped does not end the program. Otherwise
    ''' the main form closes.
    ''' </summary>
    Friend Sub CloseProgram()
        If mblnCloseDisplayOnly Then
            mblnCloseDisplayOnly = False
        Else
            Me.Close()
        End If
    End Sub

#End Region


#Region "Create Report"

    ''' <summary>
    ''' Report number 0 first asks for a comment and goes on only on OK; any other number skips the
    ''' comment dialog. In both cases the device number is parked in trmShowReport.Tag and the timer
    ''' is started, so the wait cursor is drawn before the slow preparation begins.
    ''' </summary>
    Friend Sub CreateReport(ByVal iDeviceNumber As Integer, ByVal iReportNumber As Integer)

        'shows report(s)
        If gblnReportOpen Then
            ' A second report request is refused while one report form is open.
            MsgBox(frmMainText.Label43.Text, MsgBoxStyle.Information, frmMainText.Label1.Text)
            Exit Sub
        End If
        If iReportNumber = 0 Then
            If frmReportComment.ShowDialog() = Windows.Forms.DialogResult.OK Then
                miReportNumber = iReportNumber
                trmShowReport.Tag = iDeviceNumber
                Me.Cursor = Cursors.WaitCursor
                trmShowReport.Enabled = True
            End If
        Else
            miReportNumber = iReportNumber
            trmShowReport.Tag = iDeviceNumber
            Me.Cursor = Cursors.WaitCursor
            trmShowReport.Enabled = True
        End If

    End Sub

    ' Trick: Delay reports in order to refresh gui before
    Private Sub trmShowReport_Tick(sender As System.Object, e As System.EventArgs) Handles trmShowReport.Tick

        ' The timer is disabled first so it acts once per CreateReport call, even if preparation
        ' takes longer than its interval.
        trmShowReport.Enabled = False
        ' Tag holds the device number from CreateReport. If PrepareForm returns False, no report
        ' is shown, gblnReportOpen stays False, and only the cursor is reset below.
        If frmReport.PrepareForm(trmShowReport.Tag, miReportNumber) Then
            Try
                frmReport.Show()
                gblnReportOpen = True
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
        Me.Cursor = Cursors.Default

    End Sub

#End Region


#Region "RX"

    ''' <summary>
    ''' SerialPort raises this event on a worker thread, so the handler only sets two flags. The
    ''' actual reading happens in tmrRXDelay_Tick on the UI thread.
    ''' </summary>
    Private Sub objSerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles objSerialPort.DataReceived

        'triggers when receiving data
        tmrRXDelay.Tag = 1
        ' Tag = 1 marks that bytes arrived since the last tick, which postpones processing by at
        ' least one more tick.
        mbDataReceived = True

    End Sub

    ''' <summary>
    ''' A telegram is read only after a tick passes with no new bytes. For example, bytes arrive and
    ''' Tag becomes 1; the next tick sees Tag 1 and resets it to 0; the tick after that finds Tag 0
    ''' with mbDataReceived still True and calls RcvDataGet. Bytes arriving in between set Tag back
    ''' to 1 and delay the read again.
    ''' </summary>
    Private Sub tmrRXDelay_Tick(sender As System.Object, e As System.EventArgs) Handles tmrRXDelay.Tick

        'triggers with a delay when no new data is received to complete the current telegram and process the data
        ' Mono never raises DataReceived: bytes buffered since the last tick count as an arrival.
        Static iBytesToRead As Integer
        ' iBytesToRead keeps the buffered count from the end of the previous tick, so a larger
        ' count now means bytes came in since then.
        If objSerialPort.IsOpen AndAlso objSerialPort.BytesToRead > iBytesToRead Then objSerialPort_DataReceived(Nothing, Nothing)
        ' Tag is compared as an Object value, so both 0 and 1 set by this class work with the
        ' late-bound comparison.
        If tmrRXDelay.Tag = 0 And mbDataReceived = True Then
            mbDataReceived = False
            RcvDataGet()
        Else
            tmrRXDelay.Tag = 0
        End If
        ' The count is recorded after any read, so bytes consumed by RcvDataGet are not mistaken
        ' for new arrivals at the next tick.
        iBytesToRead = If(objSerialPort.IsOpen, objSerialPort.BytesToRead, 0)

    End Sub

#End Region


#Region "LEDs"

    'led timer tags: 0 -> off; 1 -> on; 2 -> online
    Private Sub tmrLED_TX_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLED_TX.Tick
        ' The LED picture goes out when its timer elapses. The Tag is left as it is, so
        ' tmrNotifyIcon_Tick still sees the activity until its own next tick.
        Me.picLED_TX.Visible = False
        Me.tmrLED_TX.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as the TX timer: only the picture is hidden, and the Tag is cleared by
    ''' tmrNotifyIcon_Tick.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLED_RX.Tick
        Me.picLED_RX.Visible = False
        Me.tmrLED_RX.Enabled = False
    End Sub

    ''' <summary>
    ''' Green, Tag 1: called by RcvDataShow when a telegram is accepted for a device. It overrides
    ''' the yellow Tag 2 set earlier in the same read.
    ''' </summary>
    Private Sub Led_RX_On()
        Me.picLED_RX.BackColor = Color.Lime
        Me.picLED_RX.Visible = True
        Me.tmrLED_RX.Tag = 1
        Me.tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Yellow, Tag 2: set at every read in RcvDataGet, before the telegram has been checked.
    ''' </summary>
    Private Sub Led_RX_Online()
        Me.picLED_RX.BackColor = Color.Yellow
        Me.picLED_RX.Visible = True
        Me.tmrLED_RX.Tag = 2
        Me.tmrLED_RX.Enabled = True
    End Sub

    ''' <summary>
    ''' Red, Tag 1: called by DataTx after each successful write.
    ''' </summary>
    Private Sub Led_TX_On()
        Me.picLED_TX.BackColor = Color.Red
        Me.picLED_TX.Visible = True
        Me.tmrLED_TX.Tag = 1
        Me.tmrLED_TX.Enabled = True
    End Sub

    ''' <summary>
    ''' The tray icon reflects the pair of LED tags set since the previous tick. In this class the
    ''' TX tag is only 0 or 1 and the RX tag only 0, 1 or 2, so the six branches cover every pair
    ''' set here. For example, a ping sent (TX 1) and an accepted telegram (RX 1) show the TX/RX
    ''' icon.
    ''' </summary>
    Private Sub tmrNotifyIcon_Tick(sender As System.Object, e As System.EventArgs) Handles tmrNotifyIcon.Tick

        ' set notify icon
        If tmrLED_TX.Tag = 0 And tmrLED_RX.Tag = 0 Then
            ' No traffic since the last tick shows the idle icon.
            Me.NotifyIconRX.Icon = mobjNOicon
        ElseIf tmrLED_TX.Tag = 1 And tmrLED_RX.Tag = 0 Then
            Me.NotifyIconRX.Icon = mobjTXicon
        ElseIf tmrLED_TX.Tag = 0 And tmrLED_RX.Tag = 1 Then
            Me.NotifyIconRX.Icon = mobjRXicon
        ElseIf tmrLED_TX.Tag = 1 And tmrLED_RX.Tag = 1 Then
            Me.NotifyIconRX.Icon = mobjTXRXicon
        ElseIf tmrLED_TX.Tag = 0 And tmrLED_RX.Tag = 2 Then
            Me.NotifyIconRX.Icon = mobjONicon
        ElseIf tmrLED_TX.Tag = 1 And tmrLED_RX.Tag = 2 Then
            Me.NotifyIconRX.Icon = mobjTXRXONicon
        End If

        ' Both tags are cleared so the next tick reports only activity that happens after this
        ' one.
        Me.tmrLED_TX.Tag = 0
        Me.tmrLED_RX.Tag = 0

    End Sub

#End Region


#Region "Sub LoadDeviceDataFile"

    ''' <summary>
    ''' Loads a saved data file and feeds its telegrams through RcvDataShow as if they had been
    ''' received. The serial port is closed first so live data cannot mix with file data. XML
    ''' content containing the keyword is tried first, and otherwise the file is parsed as text with
    ''' five characters per byte. On a missing file or a cancelled dialog, the port is reopened only
    ''' if it was open before.
    ''' </summary>
    Friend Sub LoadDeviceDataFile(ByVal sFileToLoad As String)

        ' Data holds every byte parsed from the file; DataM holds one telegram cut out of a
        ' multi-telegram file.
        Dim Data As Byte()
        Dim DataM As Byte()
        Dim sData As String = ""
        Dim sFileContent As String = ""
        Dim sFileName As String = ""
        Dim alngStringIndex As Long
        Dim alngPayloadIndex As Long
        Dim alngDataIndex As Long
        Dim blnComEnabled As Boolean

        ' set file dialog
        With mdlgOpenFileDialog
            ' The dialog properties are set again on every call because the dialog object lives in
            ' a field shared by all calls.
            .FileName = sFileName
            .Filter = FILE_FILTER_LOAD
            .FilterIndex = 1
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
        End With

        ' close serial port
        blnComEnabled = objSerialPort.IsOpen
        ' The earlier open state was stored in blnComEnabled just above, so only the early-exit
        ' paths below can restore the port.
        CloseCOMPort()

        ' Any exception from reading or parsing is swallowed at the end, and the load then simply
        ' shows nothing more.
        Try
            ' A given path that does not exist ends the load silently; an empty path asks the user
            ' instead.
            If sFileToLoad <> "" Then
                If My.Computer.FileSystem.FileExists(sFileToLoad) Then
                    sFileName = sFileToLoad
                Else
                    If blnComEnabled Then objSerialPort.Open()
                    Exit Sub
                End If
            Else
                If mdlgOpenFileDialog.ShowDialog = DialogResult.OK Then
                    sFileName = mdlgOpenFileDialog.FileName
                Else
                    If blnComEnabled Then objSerialPort.Open()
                    Exit Sub
                End If
            End If
            ' try to load XML filetype DIAG4
            sFileContent = My.Computer.FileSystem.ReadAllText(sFileName)
            ' The whole file is read as text first, and the same text serves both the keyword test
            ' and the text parser.
            If sFileContent.Contains(XML_KEYWORD) Then
                ' Only a positive table count ends the load. A result of zero or less falls
                ' through to the text parser, which usually fails on XML text and is silently
                ' caught.
                If LoadXMLData(sFileName) > 0 Then Exit Sub
            End If
            ' load Textformats
            ReDim Data(Len(sFileContent) / 5 - 1)
            ' Each byte takes five characters, as written by Data2Log: "&H0A " is read as Mid$
            ' "&H0A", and Val gives 10. A 20-character file gives a bound of 20 / 5 - 1 = 3, so
            ' four bytes.
            For alngPayloadIndex = 0 To Data.GetUpperBound(0)
                ' CByte throws when a field parses to a value above 255 or below 0. The catch
                ' below then ends the load without a message.
                sData = CStr(Val(Mid$(sFileContent, alngPayloadIndex * 5 + 1, 4)))
                Data(alngPayloadIndex) = CByte(sData)
            Next alngPayloadIndex
            ' Telegrams framed by MakeDataTX start with 2, so a leading 0 followed by a count of
            ' at least 1 marks a file holding several telegrams. The layout is [0, count, then
            ' count big-endian 16-bit lengths, then the telegrams back to back]. The first
            ' telegram starts at index count * 2 + 2: with a count of 3, the lengths sit at 2 to 7
            ' and the data starts at 8.
            If Data(0) = 0 And Data(1) >= 1 Then
                alngStringIndex = Data(1) * 2 + 2
                For alngPayloadIndex = 1 To Data(1)
                    ' Length i is read big-endian from Data(2i) and Data(2i + 1). For example,
                    ' bytes 1 and 44 give 256 + 44 = 300 bytes, so the bound is 299.
                    ReDim DataM(Data(2 * alngPayloadIndex) * 256 + Data(2 * alngPayloadIndex + 1) - 1)
                    For alngDataIndex = 0 To DataM.GetUpperBound(0)
                        DataM(alngDataIndex) = Data(alngStringIndex)
                        alngStringIndex = alngStringIndex + 1
                    Next alngDataIndex
                    ' Every telegram in the file is passed on in order, with the file name so the
                    ' displays can tell file data from live data (which gets "").
                    RcvDataShow(DataM, System.IO.Path.GetFileName(sFileName))
                Next alngPayloadIndex
            Else
                ' A file that does not start with the container marker is taken as one single
                ' telegram.
                RcvDataShow(Data, System.IO.Path.GetFileName(sFileName))
            End If
        Catch ex As Exception
        End Try

    End Sub

#Region "LoadXMLData"
    ''' <summary>
    ''' Reads a DataSet written as XML in which each table has one column and each row holds one
    ''' telegram as text with four characters per byte. Every row is decoded and passed to
    ''' RcvDataShow. Any failure, including an exception, shows the localized error message and
    ''' returns -1; a successful read returns the table count.
    ''' </summary>
    Private Function LoadXMLData(sPathAndFile As String) As Integer

        ' load data from xml format file (type DIAG4)
        ' Return value is table count or 
        '   -1 is DataSet file is empty or dataset is wrong format
        '   -2 if DataSet format is wrong or data read error
        Dim iReturnValue As Integer = 0
        ' The loop indices and counts are kept separate so that bCountError can stop the decoding
        ' after the first bad table.
        Dim iTable As Integer
        Dim iRow As Integer
        Dim iChr As Integer
        Dim iTables As Integer
        Dim iRows As Integer
        Dim bCountError As Boolean = False
        Dim sChr As String
        Dim sData As String
        Dim bData() As Byte

        ' ReadXml infers the tables and columns from the file itself, so the table count depends
        ' entirely on its content.
        Dim sds As New DataSet
        Try
            ' DTD processing is ignored and the resolver is Nothing, so no external DTD or entity
            ' is loaded while the file is parsed.
            Dim oXmlSettings As New System.Xml.XmlReaderSettings
            oXmlSettings.DtdProcessing = System.Xml.DtdProcessing.Ignore
            oXmlSettings.XmlResolver = Nothing
            ' Using disposes the reader even when ReadXml throws, so the file is not left locked.
            Using oXmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(sPathAndFile, oXmlSettings)
                sds.ReadXml(oXmlReader)
            End Using
            ' The return value is set to the table count before validation; the error path below
            ' overwrites it.
            iTables = sds.Tables.Count
            iReturnValue = iTables
            ' A file without any table counts as an error.
            If iTables < 1 Then
                bCountError = True
            End If
            If bCountError = False Then
                For iTable = 0 To iTables - 1
                    ' A table that is not single-column, or that has no rows, sets bCountError.
                    ' The flag is never cleared, so every later table is skipped. Rows from
                    ' earlier tables have already been shown by then.
                    If sds.Tables(iTable).Columns.Count <> 1 Then
                        bCountError = True
                    End If
                    iRows = sds.Tables(iTable).Rows.Count
                    If iRows <= 0 Then
                        bCountError = True
                    End If
                    If bCountError = False Then
                        For iRow = 0 To iRows - 1
                            ' The single column is read as the encoded telegram string.
                            sData = sds.Tables(iTable).Rows(iRow).Item(0)
                            ' Each byte takes four characters. For example, "H02 H0A " is 8
                            ' characters, which gives a bound of 8 / 4 - 1 = 1, so two bytes.
                            ReDim bData(Len(sData) / 4 - 1)
                            For iChr = 0 To bData.GetUpperBound(0)
                                ' A "&" is prefixed to the three-character field, so "H0A" becomes
                                ' "&H0A" and Val reads it as hexadecimal 10. A field that is not
                                ' hex gives 0, and a negative or too-large value makes CByte throw
                                ' into the catch.
                                sChr = CStr(Val("&" & Mid$(sData, iChr * 4 + 1, 3)))
                                bData(iChr) = CByte(sChr)
                            Next
                            ' Each row is one telegram and is passed on with the file name, just
                            ' like text-format data.
                            RcvDataShow(bData, System.IO.Path.GetFileName(sPathAndFile))
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' The exception path sets bCountError too, so it also ends in the message box below.
            bCountError = True
            iReturnValue = -2
        End Try
        ' On any error the user is told, and the caller sees a value of zero or less.
        If bCountError Then
            MsgBox(frmMainText.Label37.Text, MsgBoxStyle.Critical, gsAppName)
            iReturnValue = -1
        End If

        ' Positive only when every table was valid. LoadDeviceDataFile then stops, without trying
        ' the text parser.
        Return iReturnValue

    End Function
#End Region

#End Region


#Region "Sub SaveDeviceDataFile"

    ' present data with an openFileDialog and save them
    Friend Sub MakeSaveString(ByVal aData As Byte(), ByVal strPresetFileName As String, ByVal blnShowDialog As Boolean)

        ' Saves a byte array in the text format that LoadDeviceDataFile reads back. With
        ' blnShowDialog it asks for a path, starting from the preset name, and reports the result
        ' in a message box. Without the dialog it autosaves silently to the AutoSave folder, under
        ' the preset name plus the .di4 extension.
        Dim strFileToSave As String
        Dim sMessageString1 As String
        Dim sMessageString2 As String

        ' The dialog is configured on every call because the dialog object is a shared field.
        If blnShowDialog Then
            With mdlgSaveFileDialog
                .FileName = strPresetFileName
                .Filter = FILE_FILTER_SAVE
                .FilterIndex = 1
                .AddExtension = True
                .CheckFileExists = False
                .CheckPathExists = True
                .OverwritePrompt = True
                .ValidateNames = True
            End With
            ' Label20 holds the failure text and Label21 the success text; the saved path is
            ' appended to the success text after a blank line.
            sMessageString1 = frmMainText.Label20.Text
            sMessageString2 = frmMainText.Label21.Text & vbNewLine & vbNewLine
            Try
                ' Cancelling the dialog ends the method quietly, without a message.
                If mdlgSaveFileDialog.ShowDialog = DialogResult.OK Then
                    strFileToSave = mdlgSaveFileDialog.FileName
                    ' The overwrite prompt has already been confirmed at this point, so the old
                    ' file is deleted before SaveData writes the new one.
                    If My.Computer.FileSystem.FileExists(strFileToSave) Then
                        My.Computer.FileSystem.DeleteFile(strFileToSave)
                    End If
                    ' SaveData returns False instead of throwing, so the user still gets the
                    ' failure message.
                    If SaveData(strFileToSave, aData) Then
                        sMessageString2 = sMessageString2 & strFileToSave
                        MsgBox(sMessageString2, MsgBoxStyle.Information, frmMainText.Label1.Text)
                    Else
                        MsgBox(sMessageString1, MsgBoxStyle.Critical, frmMainText.Label1.Text)
                    End If
                End If
            Catch ex As Exception
                MsgBox(sMessageString1, MsgBoxStyle.Critical, frmMainText.Label1.Text)
            End Try
        Else
            Try
                ' An empty preset name skips autosaving entirely. Any failure, such as a folder
                ' that cannot be created, is swallowed.
                If Not strPresetFileName = "" Then
                    If Not My.Computer.FileSystem.DirectoryExists(gsDiag4UserDirAutoSave) Then
                        My.Computer.FileSystem.CreateDirectory(gsDiag4UserDirAutoSave)
                    End If
                    ' For example, a preset name "Run1" is saved as My
                    ' Documents\DIAG4\AutoSave\Run1.di4, and an earlier file of the same name is
                    ' replaced through output mode.
                    strFileToSave = gsDiag4UserDirAutoSave & "\" & strPresetFileName & FILE_EXTENSION
                    SaveData(strFileToSave, aData)
                End If
            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Writes the Data2Log text through VB file I/O and returns True, or returns False on any
    ''' failure.
    ''' </summary>
    Private Function SaveData(ByVal sFileName As String, ByVal aData As Byte()) As Boolean

        Dim iUseFileID As Integer

        Try
            ' FreeFile picks a file number not in use, which FileOpen and Print need.
            iUseFileID = FreeFile()
            FileOpen(iUseFileID, sFileName, OpenMode.Output)
            ' Print writes the text with no line ending, so the file is exactly 5 characters per
            ' byte. This matches the 5-character stride in LoadDeviceDataFile.
            Print(iUseFileID, Data2Log(aData))
            FileClose(iUseFileID)
            SaveData = True
        Catch rException As Exception
            ' FileClose without arguments closes every file opened with FileOpen, which also
            ' releases the file left open by the failed write.
            FileClose()
            SaveData = False
        End Try

    End Function

    ''' <summary>
    ''' Turns each byte into "&amp;H" plus two upper-case hex digits and a space. For example, [2,
    ''' 10, 255] becomes "&amp;H02 &amp;H0A &amp;HFF ". Arrays with fewer than three elements
    ''' produce an empty string.
    ''' </summary>
    Private Function Data2Log(ByVal aData As Byte()) As String

        Dim iIndex As Integer
        Dim strRecord As String

        strRecord = ""
        Data2Log = ""
        ' UBound > 1 means at least three bytes.
        If UBound(aData) > 1 Then
            For iIndex = 0 To UBound(aData)
                ' "0" is prefixed and Right keeps two characters, so 10 becomes "0A" rather than
                ' "A" and every field stays five characters wide.
                strRecord = strRecord & "&H" & Strings.Right("0" & Hex(aData(iIndex)), 2) & " "
            Next
        End If
        Data2Log = strRecord

    End Function

#End Region


#Region "Data loading, saving, displaying, reporting, printing and logging"

    ''' <summary>
    ''' Frames a command for the device and sends it. It optionally appends two bytes for
    ''' modChecksum.CRCCreate, adds a start byte 2 and a length header in front, leaves two zero
    ''' bytes at the end, and then calls AddChkSum on the whole buffer. It returns what DataTx
    ''' returns, or False if framing throws.
    ''' </summary>
    Friend Function MakeDataTX(ByVal bytData As Byte(), ByVal blnCreateCRC As Boolean) As Boolean

        Dim aTxBuffer As Byte()

        'try to prepare command
        Try

            'initialize temp variable
            aTxBuffer = bytData

            'add CRC chars
            If blnCreateCRC = True Then
                ' ReDim Preserve allocates a new array, so from here on the caller's array is no
                ' longer touched. CRCCreate receives the range 0 to the new upper bound, including
                ' the two slots just added.
                ReDim Preserve aTxBuffer(0 To UBound(aTxBuffer) + 2)
                modChecksum.CRCCreate(aTxBuffer, 0, UBound(aTxBuffer))
            End If

            'when message is longer than 254 chars, use extended command protocol
            Dim iMessageLength As Integer = UBound(aTxBuffer) + 1
            ' The length counts the payload plus any CRC bytes, but not the header or the trailing
            ' bytes.
            Dim i As Integer
            ' A one-byte length can hold at most 254 here, because 255 is reserved as the marker
            ' of the extended header. RcvDataShow tests byte 1 for 255 to find where the device
            ' number sits.
            If iMessageLength > 254 Then

                'add 4 byte to message length calculation because it is used by extended protocol
                'write message header
                ReDim Preserve aTxBuffer(0 To UBound(aTxBuffer) + 6)
                'move data
                For i = (UBound(aTxBuffer) - 4) To 0 Step -1
                    ' The loop copies downwards from the old end so that no byte is overwritten
                    ' before it is moved. The data moves up four places, and the two extra slots,
                    ' still 0, end up as the last two bytes.
                    aTxBuffer(i + 4) = aTxBuffer(i)
                Next i
                ' Extended layout: [2, 255, length high, length low, data..., 0, 0] before
                ' AddChkSum.
                aTxBuffer(0) = 2
                aTxBuffer(1) = 255
                'convert iMessageLength to bytes
                Dim bytLength As Byte() = BitConverter.GetBytes(iMessageLength)
                ' BitConverter gives little-endian bytes on the usual platforms, so index 1 is the
                ' high byte. For example, a length of 300 gives bytes {44, 1, 0, 0}, and the
                ' header becomes 1, 44.
                aTxBuffer(2) = bytLength(1)
                aTxBuffer(3) = bytLength(0)

            Else

                'write message header
                ReDim Preserve aTxBuffer(0 To UBound(aTxBuffer) + 4)
                'move data
                For i = (UBound(aTxBuffer) - 2) To 0 Step -1
                    ' Short layout: the data moves up two places. For example, the 6-byte ping {7,
                    ' 1, 0, 0, 0, 0} plus 2 CRC bytes has a length of 8 and becomes [2, 8, 7, 1,
                    ' 0, 0, 0, 0, c, c, 0, 0], 12 bytes, before AddChkSum.
                    aTxBuffer(i + 2) = aTxBuffer(i)
                Next i
                aTxBuffer(0) = 2
                ' CByte is safe from overflow here because this branch only runs for lengths up to
                ' 254.
                aTxBuffer(1) = CByte(iMessageLength)

            End If

            'add checksum
            modChecksum.AddChkSum(aTxBuffer)

            'data transmission
            Return DataTx(aTxBuffer)

        Catch ex As Exception
            ' No bytes are sent if framing fails; callers such as tmrDeviceSearch_Tick ignore the
            ' result.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes bytes as they are, without framing. It returns False when the port is closed or the
    ''' write fails, and closes the port after a write failure.
    ''' </summary>
    Friend Function DataTx(ByVal abytData As Byte()) As Boolean

        Dim bEnd As Boolean
        bEnd = False

        Try
            ' With a closed port, nothing is sent and nothing is remembered, so the echo filter
            ' keeps the previous command.
            If Not objSerialPort.IsOpen Then
                DataTx = False
                Exit Function
            End If
            ' The whole array is written; UBound + 1 equals its length.
            objSerialPort.Write(abytData, 0, UBound(abytData) + 1)

            ' The TX LED and the tray icon show only writes that succeeded.
            Led_TX_On()
            ' The 4-byte reset frame {2, 0, 0, 2} is not remembered as the last command.
            ' RcvDataGet therefore keeps comparing replies with the last real command, not with
            ' the periodic reset.
            If abytData.Length = 4 Then
                If abytData(0) = 2 And abytData(1) = 0 And abytData(2) = 0 And abytData(3) = 2 Then bEnd = True
            End If
            If Not (bEnd) Then
                ' The array reference is stored, and RcvDataGet compares the last four bytes of
                ' each received telegram with it to drop echoes.
                ReDim mabytLastSendTelegram(0 To UBound(abytData))
                mabytLastSendTelegram = abytData
            End If
            DataTx = True
            Exit Function

        Catch ex As Exception
            ' After a write error the port is closed, so later sends return False until the port
            ' is opened again, for example through ChangeInterface.
            CloseCOMPort()
            DataTx = False
        End Try

    End Function

#End Region


#Region "Device Search"

    ''' <summary>
    ''' Closes the port if it is open. A failure while closing shows the localized message.
    ''' </summary>
    Private Sub CloseCOMPort()
        Static blnMessageShown As Boolean
        Try
            If objSerialPort.IsOpen Then
                objSerialPort.Close()
            End If
        Catch ex As Exception
            If Not blnMessageShown Then
                blnMessageShown = True
                MsgBox(frmMainText.Label45.Text, MsgBoxStyle.Critical, gsAppName)
                blnMessageShown = False
            End If
        End Try
    End Sub

    ' device search, scans for existing devices
    Private Sub tmrDeviceSearch_Tick(sender As System.Object, e As System.EventArgs) Handles tmrDeviceSearch.Tick

        ' These Static values keep their state between ticks. On the first round iDevMax is
        ' Integer.MaxValue, so ticks 1 to 4 send the reset and three pings, and tick 5 reaches
        ' Case Else, which sets iDevMax to 4 and restarts without sending. From then on, the tick
        ' that sends the fourth frame also resets the index, so the cycle runs with no idle tick.
        Static iDevIndex As Integer
        Static iDevMax As Integer = Integer.MaxValue
        Dim abytData() As Byte

        ' With the port closed the counter does not advance, so the search resumes where it
        ' stopped once the port is open again.
        If Not Me.objSerialPort.IsOpen Then Exit Sub

        iDevIndex = iDevIndex + 1
        Select Case iDevIndex
            Case 1          ' reset command
                ' The reset frame is sent raw with DataTx, because it is already a complete 4-byte
                ' frame.
                abytData = {2, 0, 0, 2}
                DataTx(abytData)
            Case 2          ' Ping T-MS
                ' Each ping's first byte is a device number from udtDevice (7 TMS, 14 TMS_LSN, 24
                ' TMuS) with 1 as the second byte, framed with a CRC. A device that answers makes
                ' RcvDataShow disable this timer.
                abytData = {7, 1, 0, 0, 0, 0}
                MakeDataTX(abytData, True)
            Case 3          ' Ping T-MS IV
                abytData = {14, 1, 0, 0, 0, 0}
                MakeDataTX(abytData, True)
            Case 4          ' Ping TMuS
                abytData = {24, 1, 0, 0, 0, 0}
                MakeDataTX(abytData, True)
            Case Else
                ' Reached only on the first round, at index 5. It records that there are four
                ' frames per cycle.
                iDevMax = iDevIndex - 1
                iDevIndex = 0
        End Select
        ' From the second round on, this wraps the cycle right after the TMuS ping.
        If iDevIndex >= iDevMax Then
            iDevIndex = 0
        End If

    End Sub

#End Region


#Region "Blank command"

    ''' <summary>
    ''' Sends the reset frame on every second tick while the device search is off. RcvDataShow sets
    ''' Tag back to 0 for every accepted telegram, so a reset goes out only after two ticks in a row
    ''' without a valid telegram. Example: tick A sets Tag 1; with no telegram, tick B finds 1 and
    ''' sends; a telegram between A and B sets 0, so B sets 1 again and waits.
    ''' </summary>
    Private Sub tmrBlankCommand_Tick(sender As System.Object, e As System.EventArgs) Handles tmrBlankCommand.Tick

        Dim abytData As Byte()

        ' reset idle time when command mode is idle and device not searching
        If tmrDeviceSearch.Enabled = False Then
            ' The Tag alternates between 0 and 1, which halves the rate of the timer's own
            ' interval.
            If tmrBlankCommand.Tag = 1 Then
                tmrBlankCommand.Tag = 0
                abytData = {2, 0, 0, 2}
                DataTx(abytData)
            Else
                tmrBlankCommand.Tag = 1
            End If
        End If

    End Sub

#End Region


#Region "RcvDataGet"

    'receive data
    Private Sub RcvDataGet()

        ' Reads everything buffered on the port and asks TelegramScan for the start and end of one
        ' telegram in it. It drops short telegrams, echoes of the last command and bad checksums.
        ' It appends the PC date and time, calls AddChkSum again, and passes the result to
        ' RcvDataShow with an empty file name. All exceptions are swallowed, so a bad read just
        ' loses that batch.
        Dim dteNow As System.DateTime
        Dim iIndex As Integer
        Dim aRcvData As Byte()
        Dim aRcvBuffer As Byte()
        Dim lngBufferStart As Long
        Dim lngBufferEnd As Long
        Dim lngNumBytesRX As Long

        Try
            ' The port can be closed between the timer tick and this call, for example by
            ' LoadDeviceDataFile.
            If Not (objSerialPort.IsOpen) Then Exit Sub

            'get number of bytes awaiting received
            lngNumBytesRX = objSerialPort.BytesToRead

            'show led
            Led_RX_Online()

            'get buffer to read into
            ReDim aRcvData(0 To lngNumBytesRX - 1)
            'read data
            objSerialPort.Read(aRcvData, 0, lngNumBytesRX)

            'try to find message in buffer
            aRcvBuffer = aRcvData
            ' The bytes have already been taken out of the port buffer. When no telegram is found
            ' they are dropped with this local array. Bytes before the start index or after the
            ' end index are dropped as well when a telegram is found.
            If TelegramScan(aRcvBuffer, lngBufferStart, lngBufferEnd) < 0 Then Exit Sub

            'get bytes out of buffer
            ReDim aRcvData(0 To lngBufferEnd - lngBufferStart)
            ' The end index is inclusive: start 3 and end 14 copy 12 bytes into positions 0 to 11.
            For iIndex = 0 To lngBufferEnd - lngBufferStart
                aRcvData(iIndex) = aRcvBuffer(iIndex + lngBufferStart)
            Next

            'check if received data is identical to last sent command, ignore in this case; ignore too short data as well
            If UBound(aRcvData) >= 3 And UBound(mabytLastSendTelegram) >= 3 Then
                ' If the last four bytes equal those of the last command sent, the telegram counts
                ' as the echo of that command and is dropped. Telegrams shorter than four bytes
                ' are dropped too. Because mabytLastSendTelegram starts with four bytes, this test
                ' can run before anything has been sent. A subcommand 1 that names a serial is the
                ' exception: the device's header-only reply to it is that request's own bytes.
                If aRcvData(UBound(aRcvData) - 0) = mabytLastSendTelegram(UBound(mabytLastSendTelegram) - 0) And
                    aRcvData(UBound(aRcvData) - 1) = mabytLastSendTelegram(UBound(mabytLastSendTelegram) - 1) And
                    aRcvData(UBound(aRcvData) - 2) = mabytLastSendTelegram(UBound(mabytLastSendTelegram) - 2) And
                    aRcvData(UBound(aRcvData) - 3) = mabytLastSendTelegram(UBound(mabytLastSendTelegram) - 3) And
                    Not (mabytLastSendTelegram.Length = 12 AndAlso mabytLastSendTelegram(3) = 1 AndAlso BitConverter.ToUInt32(mabytLastSendTelegram, 4) <> 0) Then
                    ' A ping from tmrDeviceSearch_Tick frames to 12 bytes with byte 3 = 1, but
                    ' bytes 4 to 7 are all 0, so the exception in the test above does not apply
                    ' and its echo is still dropped.
                    Exit Sub
                End If
            Else
                ' Four bytes are needed for the echo test, so shorter telegrams are never shown.
                Exit Sub
            End If

            'check checksum
            If Not TstChkSum(aRcvData) Then Exit Sub

            'prepare to accept additional bytes
            ReDim Preserve aRcvData(0 To aRcvData.GetUpperBound(0) + 7)

            'add device date and time
            dteNow = Now
            ' After ReDim Preserve adds seven slots, the timestamp fills upper bound - 8 to upper
            ' bound - 2. For a 10-byte telegram (bound 9 becomes 16) that is indexes 8 to 14, so
            ' century and year overwrite the telegram's own last two bytes, and 15 and 16 are left
            ' for AddChkSum. The year is split into century and year because a byte cannot hold
            ' 2024-style values.
            aRcvData(aRcvData.GetUpperBound(0) - 8) = CByte(dteNow.Year \ 100) 'century
            aRcvData(aRcvData.GetUpperBound(0) - 7) = CByte(dteNow.Year Mod 100) 'year
            aRcvData(aRcvData.GetUpperBound(0) - 6) = CByte(dteNow.Month) 'month
            aRcvData(aRcvData.GetUpperBound(0) - 5) = CByte(dteNow.Day) 'day
            aRcvData(aRcvData.GetUpperBound(0) - 4) = CByte(dteNow.Hour) 'hour
            aRcvData(aRcvData.GetUpperBound(0) - 3) = CByte(dteNow.Minute) 'minute
            aRcvData(aRcvData.GetUpperBound(0) - 2) = CByte(dteNow.Second) 'second

            'add checksum
            modChecksum.AddChkSum(aRcvData)

            'shows value at display
            RcvDataShow(aRcvData, "")

        Catch ex As Exception
        End Try

    End Sub

#End Region


#Region "Show data"

    ''' <summary>
    ''' Checks the checksum and the device number of a telegram from the port or from a file, then
    ''' passes it to the matching display together with the current settings. Each supported number
    ''' has an exact or minimum byte count; telegrams of another size are ignored without a message.
    ''' An accepted telegram sets miDeviceNumber to its layout number, lights the RX LED, stops the
    ''' device search and resets the blank-command cycle.
    ''' </summary>
    Private Sub RcvDataShow(ByVal aData As Byte(), ByVal sFilename As String)
        ' aParam: 0 is the file name ("" for live data), 1 the language, 2 the temperature, 3 the
        ' units, 4 and 6 are always "0", and 5 is "1" while the log window is open. The numbers
        ' are stored as strings through implicit conversion.
        Dim aParam(6) As String
        Dim iDeviceNumber As Integer
        Dim iValueIndex As Integer
        Try
            aParam(0) = sFilename
            aParam(1) = SettingCultureNumberRead.ToString
            aParam(2) = SettingTemperatureRead.ToString
            aParam(3) = SettingUnitsRead.ToString
            aParam(4) = 0
            If gblnLogOpen Then
                aParam(5) = 1
            Else
                aParam(5) = 0
            End If
            aParam(6) = 0

            ' For live data this checks the checksum RcvDataGet has just added again; for file
            ' data it is the only check.
            If Not TstChkSum(aData) Then Exit Sub
            ' Byte 1 is 255 only in the extended header, so the device number sits after two
            ' length bytes, at index 4; otherwise it is at index 2. For example, [2, 8, 7, ...] is
            ' device 7.
            If aData(1) = 255 Then
                iValueIndex = 4
            Else
                iValueIndex = 2
            End If
            ' The number chosen here selects the case below; unknown numbers reach Case Else.
            iDeviceNumber = aData(iValueIndex)

            ' preprocess incoming messageId and trigger device
            Select Case iDeviceNumber

                ' Bounds are upper bounds, so 58 means exactly 59 bytes, counting the seven
                ' appended timestamp bytes.
                Case 1          ' ***! 1 = TPS ***!
                    If Not aData.GetUpperBound(0) = 58 Then
                        Exit Sub
                    End If
                    ' The module is created, shown and given the localized label table only once.
                    ' Later telegrams go straight to DataIn. A module closed by tmrDisplay_Tick is
                    ' set to Nothing, so it is created again here when needed.
                    If IsNothing(mM01HDisplay) Then
                        mM01HDisplay = New M01HTPS.clsM01HTPSMain
                        mM01HDisplay.DisplayShow()
                        mM01HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    ' miDeviceNumber drives tmrDisplay_Tick, which closes the display of any other
                    ' layout on its next tick.
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    mM01HDisplay.DataIn(aData, aParam, True)
                    ' A recognized device ends the ping cycle, and Tag 0 restarts the two-tick
                    ' wait before the next reset frame.
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                ' Device 5 reuses the TTS module, so miDeviceNumber gets layout 6; tmrDisplay_Tick
                ' then keeps the module open when 5, 6, 12, 16 or 29 follow each other.
                Case 5          ' ***! 5 = TPS-/3 ***!
                    If Not aData.GetUpperBound(0) = 281 Then
                        Exit Sub
                    End If
                    If IsNothing(mM06HDisplay) Then
                        mM06HDisplay = New M06HTTS.clsM06HTTSMain
                        mM06HDisplay.DisplayShow()
                        mM06HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 6 ' ***! Shows that this device is using the mM06HDisplay layout ***!
                    Led_RX_On()
                    mM06HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 6          ' ***! 6 = TTS-/a ***!
                    If Not aData.GetUpperBound(0) = 281 Then
                        Exit Sub
                    End If
                    If IsNothing(mM06HDisplay) Then
                        mM06HDisplay = New M06HTTS.clsM06HTTSMain
                        mM06HDisplay.DisplayShow()
                        mM06HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    mM06HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 7          ' ***! 7 = TMS ***!
                    ' TMS telegrams vary in length, so only a minimum of 14 bytes is required.
                    If aData.GetUpperBound(0) < 13 Then
                        Exit Sub
                    End If
                    If IsNothing(mM07HDisplay) Then
                        mM07HDisplay = New M07HTMS.clsM07HTMSMain
                        mM07HDisplay.DisplayShow()
                        mM07HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    mM07HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 8          ' ***! 8 = TTS-LSN ***!
                    If Not aData.GetUpperBound(0) = 303 Then
                        Exit Sub
                    End If
                    If IsNothing(mM08HDisplay) Then
                        mM08HDisplay = New M08HTTSLSN.clsM08HTTSLSNMain
                        mM08HDisplay.DisplayShow()
                        mM08HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    mM08HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 9          ' ***! 9 = TPS-LSN ***!
                    If Not aData.GetUpperBound(0) = 303 Then
                        Exit Sub
                    End If
                    If IsNothing(mM08HDisplay) Then
                        mM08HDisplay = New M08HTTSLSN.clsM08HTTSLSNMain
                        mM08HDisplay.DisplayShow()
                        mM08HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 8 ' ***! Shows that this device is using the mM08HDisplay layout ***!
                    Led_RX_On()
                    mM08HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 12         ' ***! 12 = TP4 ***!
                    If Not aData.GetUpperBound(0) = 285 Then
                        Exit Sub
                    End If
                    If IsNothing(mM06HDisplay) Then
                        mM06HDisplay = New M06HTTS.clsM06HTTSMain
                        mM06HDisplay.DisplayShow()
                        mM06HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 6 ' ***! Shows that this device is using the mM06HDisplay layout ***!
                    Led_RX_On()
                    mM06HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 14         ' ***! 14 = T-MS IV ***!
                    If aData.GetUpperBound(0) < 13 Then
                        Exit Sub
                    End If
                    If IsNothing(mM07HDisplay) Then
                        mM07HDisplay = New M07HTMS.clsM07HTMSMain
                        mM07HDisplay.DisplayShow()
                        mM07HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 7 ' ***! Shows that this device is using the mM07HDisplay layout ***!
                    Led_RX_On()
                    mM07HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 16         ' ***! 16 = TP5 ***!
                    If Not aData.GetUpperBound(0) = 285 Then
                        Exit Sub
                    End If
                    If IsNothing(mM06HDisplay) Then
                        mM06HDisplay = New M06HTTS.clsM06HTTSMain
                        mM06HDisplay.DisplayShow()
                        mM06HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 6 ' ***! Shows that this device is using the mM06HDisplay layout ***!
                    Led_RX_On()
                    mM06HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 17         ' ***! 17 = ODA ***!
                    If Not aData.GetUpperBound(0) = 89 Then
                        Exit Sub
                    End If
                    If IsNothing(mM11HDisplay) Then
                        mM11HDisplay = New M11HODA.clsM11HODAMain
                        mM11HDisplay.DisplayShow()
                        mM11HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    mM11HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 18         ' ***! 18 = ODP ***!
                    If Not aData.GetUpperBound(0) = 89 Then
                        Exit Sub
                    End If
                    If IsNothing(mM11HDisplay) Then
                        mM11HDisplay = New M11HODA.clsM11HODAMain
                        mM11HDisplay.DisplayShow()
                        mM11HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 17 ' ***! Shows that this device is using the mM11HDisplay layout ***!
                    Led_RX_On()
                    mM11HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 20         ' ***! 20 = TPS-LSN VA ***!
                    If Not aData.GetUpperBound(0) = 303 Then
                        Exit Sub
                    End If
                    If IsNothing(mM08HDisplay) Then
                        mM08HDisplay = New M08HTTSLSN.clsM08HTTSLSNMain
                        mM08HDisplay.DisplayShow()
                        mM08HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 8 ' ***! Shows that this device is using the mM08HDisplay layout ***!
                    Led_RX_On()
                    mM08HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 21         ' ***! 21 = TPS-LSN IA ***!
                    If Not aData.GetUpperBound(0) = 303 Then
                        Exit Sub
                    End If
                    If IsNothing(mM08HDisplay) Then
                        mM08HDisplay = New M08HTTSLSN.clsM08HTTSLSNMain
                        mM08HDisplay.DisplayShow()
                        mM08HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 8 ' ***! Shows that this device is using the mM08HDisplay layout ***!
                    Led_RX_On()
                    mM08HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                ' GsOsa and TMuS have no module object. Their forms get the data directly and are
                ' shown by tmrDisplay_Tick, not here.
                Case 22         ' ***! 22 = GsOsa ***!
                    If Not aData.GetUpperBound(0) = 84 Then
                        Exit Sub
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    frmGsOsa.DataIn(aData, aParam)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                ' At least 19 bytes are required; longer TMuS telegrams are accepted as well.
                Case 24         ' ***! 24 = TMuS ***!
                    If aData.GetUpperBound(0) < 18 Then
                        Exit Sub
                    End If
                    miDeviceNumber = iDeviceNumber
                    Led_RX_On()
                    frmTMuS.DataIn(aData, aParam)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                ' Device 26 uses the same module and 59-byte size as device 1, so it maps to
                ' layout 1.
                Case 26         ' ***! 26 = TFS aka 1HTPS_TFS_Controller ***!
                    If Not aData.GetUpperBound(0) = 58 Then
                        Exit Sub
                    End If
                    If IsNothing(mM01HDisplay) Then
                        mM01HDisplay = New M01HTPS.clsM01HTPSMain
                        mM01HDisplay.DisplayShow()
                        mM01HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    ' Layout 1 lets tmrDisplay_Tick treat a device 26 like a TPS and keep
                    ' mM01HDisplay open.
                    miDeviceNumber = 1
                    Led_RX_On()
                    mM01HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 28         ' ***! 28 = TFS-LSN aka 8HTTSLSN_TFS_Controller ***!
                    If Not aData.GetUpperBound(0) = 303 Then
                        Exit Sub
                    End If
                    If IsNothing(mM08HDisplay) Then
                        mM08HDisplay = New M08HTTSLSN.clsM08HTTSLSNMain
                        mM08HDisplay.DisplayShow()
                        mM08HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 8
                    Led_RX_On()
                    mM08HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                Case 29         ' ***! 29 = TP5-RS ***!
                    If Not aData.GetUpperBound(0) = 285 Then
                        Exit Sub
                    End If
                    If IsNothing(mM06HDisplay) Then
                        mM06HDisplay = New M06HTTS.clsM06HTTSMain
                        mM06HDisplay.DisplayShow()
                        mM06HDisplay.ParamIn(GetParamDataSet(iDeviceNumber))
                    End If
                    miDeviceNumber = 6
                    Led_RX_On()
                    mM06HDisplay.DataIn(aData, aParam, True)
                    tmrDeviceSearch.Enabled = False
                    tmrBlankCommand.Tag = 0

                ' An unknown number leaves miDeviceNumber, the LEDs and the timers unchanged, so
                ' the device search keeps going.
                Case Else
                    ShowDeviceNotSupportedMessage(iDeviceNumber)

            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Flattens every label on the tab pages of frmMainText into a "LanguageTable" with LabelName
    ''' and LabelText columns. Display modules receive it once through ParamIn. A control that is
    ''' not a TabPage, TableLayoutPanel or Label at the expected level fails the typed For Each
    ''' cast, and the catch then stops the walk, keeping the rows already added.
    ''' </summary>
    Private Function GetParamDataSet(iDevNum As Integer) As DataSet
        Dim oParamDataSet As New DataSet With {.DataSetName = "ParamDataSet"}
        Dim oDataTable As New DataTable With {.TableName = "LanguageTable"}
        With oDataTable
            .Columns.Add("LabelName")
            .Columns.Add("LabelText")
            Dim oLabel As Label
            Dim oTabPage As TabPage
            Dim oTLayoutPanel As TableLayoutPanel
            Try
                ' The nesting must stay TabControl, then TabPage, then TableLayoutPanel, then
                ' Label, or the remaining labels are left out.
                For Each oTabPage In frmMainText.TabControl1.Controls
                    For Each oTLayoutPanel In oTabPage.Controls
                        For Each oLabel In oTLayoutPanel.Controls
                            .Rows.Add(oLabel.Name, oLabel.Text)
                        Next
                    Next
                Next
            Catch ex As Exception
            End Try
        End With
        ' The table is added even when empty, so ParamIn always receives a DataSet with this one
        ' table.
        oParamDataSet.Tables.Add(oDataTable)
        Return oParamDataSet
    End Function

#End Region


#Region "CheckCRCandSerial"


    ''' <summary>
    ''' Returns -1 when modChecksum.CRCCheck returns True for the range checked, -2 on any
    ''' exception, and otherwise the 32-bit value starting two bytes after iPayloadIndex.
    ''' </summary>
    Private Function CheckCrcAndSerial(ByVal aData() As Byte, ByVal iPayloadIndex As Integer) As Long

        Try
            ' The range ends nine bytes before the last index, leaving out the two checksum
            ' positions and the seven timestamp bytes appended by RcvDataGet. With an upper bound
            ' of 58, the range ends at 49.
            If modChecksum.CRCCheck(aData, iPayloadIndex, aData.GetUpperBound(0) - 2 - 7) Then
                CheckCrcAndSerial = -1
                Exit Function
            End If
            ' BitConverter reads four bytes in machine order (little-endian on the usual
            ' platforms) and returns them as a UInt32, which fits in Long without sign problems.
            CheckCrcAndSerial = BitConverter.ToUInt32(aData, iPayloadIndex + 2)
        Catch ex As Exception
            ' An array too short for the four bytes ends here.
            CheckCrcAndSerial = -2
        End Try

    End Function

#End Region


#Region "tmrDisplay_Tick"

    ' show device in frm, display or close other
    Private Sub tmrDisplay_Tick(sender As System.Object, e As System.EventArgs) Handles tmrDisplay.Tick

        ' Runs on a timer so that display swaps happen outside RcvDataGet. The first case list
        ' closes whatever layout miDeviceDisplay names (0 being the start screen, which is only
        ' hidden). The second list shows the new one. Module displays have already shown
        ' themselves through DisplayShow in RcvDataShow, so only the two plain forms and the start
        ' screen are shown here.
        If miDeviceDisplay <> miDeviceNumber Then

            ' close other
            Select Case miDeviceDisplay

                Case udtDevice.TPS      ' ***! 1 = TPS ***!
                    ' The flag turns the next CloseProgram call into a no-op. Setting it to
                    ' Nothing below makes RcvDataShow create a fresh module if this layout comes
                    ' back.
                    mblnCloseDisplayOnly = True
                    mM01HDisplay.DisplayClose()
                    mM01HDisplay = Nothing

                Case udtDevice.TTSa     ' ***! 6 = TTS-/a ***!
                    mblnCloseDisplayOnly = True
                    mM06HDisplay.DisplayClose()
                    mM06HDisplay = Nothing

                Case udtDevice.TMS     ' ***! 7 = T-MS ***!
                    mblnCloseDisplayOnly = True
                    mM07HDisplay.DisplayClose()
                    mM07HDisplay = Nothing

                Case udtDevice.TTS_LSN     ' ***! 8 = TTS-LSN ***!
                    mblnCloseDisplayOnly = True
                    mM08HDisplay.DisplayClose()
                    mM08HDisplay = Nothing

                Case udtDevice.ODA     ' ***! 17 = ODA ***!
                    mblnCloseDisplayOnly = True
                    mM11HDisplay.DisplayClose()
                    mM11HDisplay = Nothing

                Case udtDevice.GsOsa     ' 22 = GsOsa
                    mblnCloseDisplayOnly = True
                    frmGsOsa.Close()

                Case udtDevice.TMuS     ' 24 = TMuS
                    mblnCloseDisplayOnly = True
                    frmTMuS.Close()

                ' Any other previous value, such as the initial 0, means the start screen was
                ' showing.
                Case Else
                    ' hide the start screen
                    Me.Hide()

            End Select


            ' show
            Select Case miDeviceNumber

                ' The empty cases are deliberate: module displays are already visible, and the
                ' main form stays hidden.
                Case udtDevice.TPS      ' ***! 1 = TPS ***!
                Case udtDevice.TTSa     ' ***! 6 = TTS-/a ***!
                Case udtDevice.TMS     ' ***! 7 = T-MS ***!
                Case udtDevice.TTS_LSN     ' ***! 8 = TTS-LSN ***!
                Case udtDevice.ODA     ' ***! 17 = ODA ***!
                ' In VB a Case with no statements does not fall through, so only GsOsa runs these
                ' two lines.
                Case udtDevice.GsOsa     ' 22 = GsOsa
                    frmGsOsa.Show()
                    frmGsOsa.BringToFront()
                Case udtDevice.TMuS     ' 24 = TMuS
                    frmTMuS.Show()
                    frmTMuS.BringToFront()
                ' Only values RcvDataShow never sets reach this, so the start screen comes back
                ' only in that case.
                Case Else
                    Me.Show()
            End Select
        End If

        ' Recording the layout means the swap runs once per change, not on every tick.
        miDeviceDisplay = miDeviceNumber

    End Sub

#End Region


#Region "lblLED_TX_DoubleClick"

    Private Sub lblLED_TX_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblLED_TX.DoubleClick

    End Sub

#End Region


#Region "ShowHelp"

    ''' <summary>
    ''' Builds the path of a localized help page for a device and opens it. An unknown language or a
    ''' missing file shows the localized "help not available" message. For example, device 6,
    ''' English and keyword "index" give &lt;program folder&gt;\Help\dev6\en-GB\index.html.
    ''' </summary>
    Friend Sub ShowHelp(ByVal iDeviceNumber As Integer, ByVal iLanguageID As Integer, ByVal sKeyword As String)

        Dim iType As Integer
        Dim blnError As Boolean
        Dim sHelpFile As String

        blnError = False
        ' The device number is used as given, so a module must pass the number its help folder is
        ' named after.
        sHelpFile = My.Application.Info.DirectoryPath & "\" & HELPFILE_DIRECTORY & "\" & "dev" & CStr(iDeviceNumber)
        Select Case iLanguageID
            Case gclsCR.M_LANGUAGE_DE
                sHelpFile = sHelpFile & "\" & "de-DE"
            Case gclsCR.M_LANGUAGE_EN
                sHelpFile = sHelpFile & "\" & "en-GB"
            Case gclsCR.M_LANGUAGE_FR
                sHelpFile = sHelpFile & "\" & "fr-FR"
            ' Polish is accepted here although the constructor never selects it, because displays
            ' pass their own language number.
            Case gclsCR.M_LANGUAGE_PL
                sHelpFile = sHelpFile & "\" & "pl-PL"
            Case gclsCR.M_LANGUAGE_RU
                sHelpFile = sHelpFile & "\" & "ru-RU"
            Case gclsCR.M_LANGUAGE_NL
                sHelpFile = sHelpFile & "\" & "nl-NL"
            Case Else
                MsgBox(frmMainText.Label44.Text, MsgBoxStyle.Exclamation, gsAppName)
                Exit Sub
        End Select
        ' The keyword becomes the file name, so it must match a page in that folder exactly, apart
        ' from the .html extension.
        sHelpFile = sHelpFile & "\" & sKeyword & ".html"
        If Not My.Computer.FileSystem.FileExists(sHelpFile) Then
            MsgBox(frmMainText.Label44.Text, MsgBoxStyle.Exclamation, gsAppName)
            Exit Sub
        End If

        ' iType is fixed at 0 just above, which selects Process.Start: the page opens in the
        ' shell's default handler for .html files.
        iType = 0
        blnError = False
        Select Case iType
            Case Is = 1
                Try
                    ShowHelpWindow(False)
                    frmHelp.WebBrowser1.AllowWebBrowserDrop = False
                    frmHelp.WebBrowser1.Navigate(sHelpFile)
                Catch ex As Exception
                    blnError = True
                End Try
            Case Is = 2
                Try
                    Shell("Explorer.exe """ & sHelpFile & """")
                Catch ex As Exception
                    blnError = True
                End Try
            Case Else
                Try
                    System.Diagnostics.Process.Start(sHelpFile)
                Catch ex As Exception
                    blnError = True
                End Try
        End Select
        ' Every branch reports failure through the same message as a missing file.
        If blnError Then
            MsgBox(frmMainText.Label44.Text, MsgBoxStyle.Exclamation, gsAppName)
        End If

    End Sub

#End Region


#Region " Show HelpWindow"
    ''' <summary>
    ''' With bCloseFirst, the window is closed and then given the saved position and size before it
    ''' is shown again. Without it, the window is only shown and focused.
    ''' </summary>
    Private Sub ShowHelpWindow(ByVal bCloseFirst As Boolean)
        If bCloseFirst Then
            Try
                frmHelp.Close()
                ' Both values must be nonzero, so a window saved at top 0 keeps its current
                ' position.
                If giHelpPositionTop <> 0 And giHelpPositionLeft <> 0 Then
                    frmHelp.Top = giHelpPositionTop
                    frmHelp.Left = giHelpPositionLeft
                End If
                If giHelpPositionHeight <> 0 And giHelpPositionWidth <> 0 Then
                    frmHelp.Height = giHelpPositionHeight
                    frmHelp.Width = giHelpPositionWidth
                End If
            Catch ex As Exception
            End Try
        End If
        ' The default instance is shown, so repeated calls reuse the same help window.
        frmHelp.Show()
        frmHelp.Focus()
    End Sub
#End Region


#Region "Show ShowDeviceNotSupportedMessage"
    ''' <summary>
    ''' Tells the user once about an unsupported device number and centres the dialog over the main
    ''' form.
    ''' </summary>
    Private Sub ShowDeviceNotSupportedMessage(ByVal iDevNum As Integer)

        ' The last number is kept between calls, so repeated telegrams from the same unsupported
        ' device are ignored at once.
        Static iLastDevNum As Integer

        ' A new number updates iLastDevNum even when the global flag below blocks the dialog.
        If iLastDevNum <> iDevNum Then iLastDevNum = iDevNum Else Exit Sub

        ' The flag stays True after the first dialog, so at most one message is shown.
        If Not gbShowDeviceNotSupportedMessage Then
            gbShowDeviceNotSupportedMessage = True
            With frmDialogMessage
                .lblMessage.Text = frmMainText.Label46.Text
                ' The dialog is centred on the main form: Left 100, form width 800 and dialog
                ' width 400 give 100 + (800 - 400) / 2 = 300.
                .Left = Me.Left + (Me.Width - .Width) / 2
                .Top = Me.Top + (Me.Height - .Height) / 2
                .Show()
            End With
        End If

    End Sub

#End Region


#Region "M01HTPS events"
    ''' <summary>
    ''' The display module raises requests as events, and these handlers route them to the shared
    ''' members of this form. The displays therefore share one serial port, one settings store, one
    ''' log window and one report form. The other display regions below follow the same pattern.
    ''' </summary>
    Private Sub mM01HDisplay_evClose(ByVal sender As Object, ByVal e As EventArgs) Handles mM01HDisplay.evClose
        ' 01HTPS close button was pressed; close program
        CloseProgram()
    End Sub
    Private Sub mM01HDisplay_evCOMPort(ByVal sender As Object, ByVal e As EventArgs) Handles mM01HDisplay.evCOMPort
        ' 01HTPS interface call
        ChangeInterface()
    End Sub
    ''' <summary>
    ''' ByteArray carries the languages this display cannot show. It is passed to the language
    ''' dialog so they can be filtered out.
    ''' </summary>
    Private Sub mM01HDisplay_evLanguage(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evLanguage
        ' 01HTPS language call
        ' send unsupported languages
        ChangeLanguageFiltered(e.ByteArray)
    End Sub
    Private Sub mM01HDisplay_evLoadFile(ByVal sender As Object, ByVal e As EventArgs) Handles mM01HDisplay.evLoadFile
        ' 01HTPS file load call
        LoadDeviceDataFile("")
    End Sub
    ''' <summary>
    ''' The event fields are forwarded to frmLog unchanged and in the same order.
    ''' </summary>
    Private Sub mM01HDisplay_evLogData(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evLogData
        ' 01HTPS store data call
        Dim sLogValue1 = e.StringValue
        Dim sLogValue2 = e.StringValue2
        Dim iLogValue = e.IntegerValue
        Dim aLogArray1 = e.StringArray
        Dim aLogArray2 = e.StringArray2
        Dim sLogValue3 = e.StringValue3
        Dim lngLogValue = e.LongValue
        frmLog.LogData(sLogValue1, sLogValue2, iLogValue, aLogArray1, aLogArray2, sLogValue3, lngLogValue)
    End Sub
    ''' <summary>
    ''' BooleanValue tells MakeDataTX whether to append CRC bytes before framing.
    ''' </summary>
    Private Sub mM01HDisplay_evMakeDataTX(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evMakeDataTX
        ' 01HTPS transmit call
        MakeDataTX(e.ByteArray, e.BooleanValue)
    End Sub
    ''' <summary>
    ''' StringValue is the preset file name, and BooleanValue chooses between the save dialog and a
    ''' silent autosave.
    ''' </summary>
    Private Sub mM01HDisplay_evSaveDiag3File(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evSaveDiag3File
        ' 01HTPS file save call
        MakeSaveString(e.ByteArray, e.StringValue, e.BooleanValue)
    End Sub
    ''' <summary>
    ''' The DTR line of the shared port is switched directly, without checking whether the port is
    ''' open.
    ''' </summary>
    Private Sub mM01HDisplay_evSetDTRState(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evSetDTRState
        ' 01HTPS set DTR interface
        objSerialPort.DtrEnable = e.BooleanValue
    End Sub
    ''' <summary>
    ''' The temperature is saved at once and reaches displays with the next telegram.
    ''' </summary>
    Private Sub mM01HDisplay_evSetTemperature(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evSetTemperature
        ' 01HTPS temperature event
        SettingTemperatureSave(e.ByteValue)
    End Sub
    Private Sub mM01HDisplay_evSetUnit(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evSetUnit
        ' 01HTPS linear unit event
        SettingUnitsSave(e.IntegerValue)
    End Sub
    ''' <summary>
    ''' IntegerValue is the device number for the help folder, IntegerValue2 the language, and
    ''' StringValue the page keyword.
    ''' </summary>
    Private Sub mM01HDisplay_evShowHelp(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evShowHelp
        ' 01HTPS interface call
        ShowHelp(e.IntegerValue, e.IntegerValue2, e.StringValue)
    End Sub
    Private Sub mM01HDisplay_evShowInfo(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evShowInfo
        ' 01HTPS interface call
        ShowProgramInfo(e.StringValue, e.StringValue2)
    End Sub
    Private Sub mM01HDisplay_evShowLogger(ByVal sender As Object, ByVal e As EventArgs) Handles mM01HDisplay.evShowLogger
        ' 01HTPS interface call
        ShowLog()
    End Sub
    ''' <summary>
    ''' The positions are the starting offsets of five report columns. Each display passes its own
    ''' list, so the number of columns follows the length of the array.
    ''' </summary>
    Private Sub mM01HDisplay_evShowRtxReport(ByVal sender As Object, ByVal e As M01HTPS.clsCommonEventArgs) Handles mM01HDisplay.evShowRtxReport
        ' 01HTPS report call
        Dim aColumnStartPosition(4) As Integer
        ' Offsets 20, 40, 220, 330 and 440 give column widths of 20, 180, 110 and 110 before the
        ' last column.
        aColumnStartPosition(0) = 20
        aColumnStartPosition(1) = 40
        aColumnStartPosition(2) = 220
        aColumnStartPosition(3) = 330
        aColumnStartPosition(4) = 440
        frmReportRTX.DataIn(e.StringValue, e.StringValue2, e.StringArray, e.StringArrayWithTwoDimensions, aColumnStartPosition)
        frmReportRTX.Show()

    End Sub
#End Region


#Region "M06HTTS events"
    ''' <summary>
    ''' Same routing as for the TPS module, applied to mM06HDisplay, which serves devices 5, 6, 12,
    ''' 16 and 29.
    ''' </summary>
    Private Sub mM06HDisplay_evClose(ByVal sender As Object, ByVal e As EventArgs) Handles mM06HDisplay.evClose
        ' 06HTTS close button was pressed; close program
        CloseProgram()
    End Sub
    Private Sub mM06HDisplay_evCOMPort(ByVal sender As Object, ByVal e As EventArgs) Handles mM06HDisplay.evCOMPort
        ' 06HTTS interface call
        ChangeInterface()
    End Sub
    ''' <summary>
    ''' The TTS module's own list of languages it cannot show is passed on to the language dialog.
    ''' </summary>
    Private Sub mM06HDisplay_evLanguage(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evLanguage
        ' 06HTTS language call
        ChangeLanguageFiltered(e.ByteArray)
    End Sub
    Private Sub mM06HDisplay_evLoadFile(ByVal sender As Object, ByVal e As EventArgs) Handles mM06HDisplay.evLoadFile
        ' 06HTTS file load call
        LoadDeviceDataFile("")
    End Sub
    Private Sub mM06HDisplay_evLogData(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evLogData
        ' 06HTTS store data call
        Dim sLogValue1 = e.StringValue
        Dim sLogValue2 = e.StringValue2
        Dim iLogValue = e.IntegerValue
        Dim aLogArray1 = e.StringArray
        Dim aLogArray2 = e.StringArray2
        Dim sLogValue3 = e.StringValue3
        Dim lngLogValue = e.LongValue
        frmLog.LogData(sLogValue1, sLogValue2, iLogValue, aLogArray1, aLogArray2, sLogValue3, lngLogValue)
    End Sub
    ''' <summary>
    ''' Commands from this module go through the same framing and the same echo memory as all
    ''' others.
    ''' </summary>
    Private Sub mM06HDisplay_evMakeDataTX(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evMakeDataTX
        ' 06HTTS transmit call
        MakeDataTX(e.ByteArray, e.BooleanValue)
    End Sub
    ''' <summary>
    ''' The same save path as the TPS module; the file is written in the format LoadDeviceDataFile
    ''' reads.
    ''' </summary>
    Private Sub mM06HDisplay_evSaveDiag3File(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evSaveDiag3File
        ' 06HTTS file save call
        MakeSaveString(e.ByteArray, e.StringValue, e.BooleanValue)
    End Sub
    Private Sub mM06HDisplay_evSetTemperature(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evSetTemperature
        ' 06HTTS temperature event
        SettingTemperatureSave(e.ByteValue)
    End Sub
    Private Sub mM06HDisplay_evSetUnit(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evSetUnit
        ' 06HTTS linear unit event
        SettingUnitsSave(e.IntegerValue)
    End Sub
    Private Sub mM06HDisplay_evShowHelp(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evShowHelp
        ' 06HTTS interface call
        ShowHelp(e.IntegerValue, e.IntegerValue2, e.StringValue)
    End Sub
    Private Sub mM06HDisplay_evShowInfo(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evShowInfo
        ' 06HTTS interface call
        ShowProgramInfo(e.StringValue, e.StringValue2)
    End Sub
    Private Sub mM06HDisplay_evShowLogger(ByVal sender As Object, ByVal e As EventArgs) Handles mM06HDisplay.evShowLogger
        ' 06HTTS interface call
        ShowLog()
    End Sub
    ''' <summary>
    ''' The same five column offsets as the TPS report.
    ''' </summary>
    Private Sub mM06HDisplay_evShowRtxReport(ByVal sender As Object, ByVal e As M06HTTS.clsCommonEventArgs) Handles mM06HDisplay.evShowRtxReport
        ' 06HTTS report call
        Dim aColumnStartPosition(4) As Integer
        aColumnStartPosition(0) = 20
        aColumnStartPosition(1) = 40
        aColumnStartPosition(2) = 220
        aColumnStartPosition(3) = 330
        aColumnStartPosition(4) = 440
        frmReportRTX.DataIn(e.StringValue, e.StringValue2, e.StringArray, e.StringArrayWithTwoDimensions, aColumnStartPosition)
        frmReportRTX.Show()
    End Sub
#End Region


#Region "11HODA events"
    ''' <summary>
    ''' Routing for mM11HDisplay, which serves devices 17 and 18.
    ''' </summary>
    Private Sub mM11HDisplay_evClose(ByVal sender As Object, ByVal e As EventArgs) Handles mM11HDisplay.evClose
        ' 11HODA close button was pressed; close program
        CloseProgram()
    End Sub
    Private Sub mM11HDisplay_evCOMPort(ByVal sender As Object, ByVal e As EventArgs) Handles mM11HDisplay.evCOMPort
        ' 11HODA interface call
        ChangeInterface()
    End Sub
    ''' <summary>
    ''' Forwards the ODA module's language list to the filtered language dialog.
    ''' </summary>
    Private Sub mM11HDisplay_evLanguage(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evLanguage
        ' 11HODA language call
        ChangeLanguageFiltered(e.ByteArray)
    End Sub
    Private Sub mM11HDisplay_evLoadFile(ByVal sender As Object, ByVal e As EventArgs) Handles mM11HDisplay.evLoadFile
        ' 11HODA file load call
        LoadDeviceDataFile("")
    End Sub
    Private Sub mM11HDisplay_evLogData(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evLogData
        ' 11HODA store data call
        Dim sLogValue1 = e.StringValue
        Dim sLogValue2 = e.StringValue2
        Dim iLogValue = e.IntegerValue
        Dim aLogArray1 = e.StringArray
        Dim aLogArray2 = e.StringArray2
        Dim sLogValue3 = e.StringValue3
        Dim lngLogValue = e.LongValue
        frmLog.LogData(sLogValue1, sLogValue2, iLogValue, aLogArray1, aLogArray2, sLogValue3, lngLogValue)
    End Sub
    Private Sub mM11HDisplay_evMakeDataTX(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evMakeDataTX
        ' 11HODA transmit call
        MakeDataTX(e.ByteArray, e.BooleanValue)
    End Sub
    Private Sub mM11HDisplay_evSaveDiag3File(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evSaveDiag3File
        ' 11HODA file save call
        MakeSaveString(e.ByteArray, e.StringValue, e.BooleanValue)
    End Sub
    ''' <summary>
    ''' Switches DTR on the shared port as the TPS module does.
    ''' </summary>
    Private Sub mM11HDisplay_evSetDTRState(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evSetDTRState
        ' 11HODA set DTR interface
        objSerialPort.DtrEnable = e.BooleanValue
    End Sub
    Private Sub mM11HDisplay_evSetTemperature(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evSetTemperature
        ' 11HODA temperature event
        SettingTemperatureSave(e.ByteValue)
    End Sub
    Private Sub mM11HDisplay_evShowHelp(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evShowHelp
        ' 11HODA interface call
        ShowHelp(e.IntegerValue, e.IntegerValue2, e.StringValue)
    End Sub
    Private Sub mM11HDisplay_evShowInfo(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evShowInfo
        ' 11HODA interface call
        ShowProgramInfo(e.StringValue, e.StringValue2)
    End Sub
    Private Sub mM11HDisplay_evShowLogger(ByVal sender As Object, ByVal e As EventArgs) Handles mM11HDisplay.evShowLogger
        ' 11HODA interface call
        ShowLog()
    End Sub
    ''' <summary>
    ''' The same five column offsets as the TPS report.
    ''' </summary>
    Private Sub mM11HDisplay_evShowRtxReport(ByVal sender As Object, ByVal e As M11HODA.clsCommonEventArgs) Handles mM11HDisplay.evShowRtxReport
        ' 11HODA report call
        Dim aColumnStartPosition(4) As Integer
        aColumnStartPosition(0) = 20
        aColumnStartPosition(1) = 40
        aColumnStartPosition(2) = 220
        aColumnStartPosition(3) = 330
        aColumnStartPosition(4) = 440
        frmReportRTX.DataIn(e.StringValue, e.StringValue2, e.StringArray, e.StringArrayWithTwoDimensions, aColumnStartPosition)
        frmReportRTX.Show()

    End Sub
#End Region


#Region "M07HTMS events"
    ''' <summary>
    ''' Routing for mM07HDisplay, which serves devices 7 and 14.
    ''' </summary>
    Private Sub mM07HDisplay_evClose(ByVal sender As Object, ByVal e As EventArgs) Handles mM07HDisplay.evClose
        ' 07HTMS close button was pressed; close program
        CloseProgram()
    End Sub
    Private Sub mM07HDisplay_evCOMPort(ByVal sender As Object, ByVal e As EventArgs) Handles mM07HDisplay.evCOMPort
        ' 07HTMS interface call
        ChangeInterface()
    End Sub
    ''' <summary>
    ''' Forwards the TMS module's language list to the filtered language dialog.
    ''' </summary>
    Private Sub mM07HDisplay_evLanguage(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evLanguage
        ' 07HTMS language call
        ChangeLanguageFiltered(e.ByteArray)
    End Sub
    Private Sub mM07HDisplay_evLoadFile(ByVal sender As Object, ByVal e As EventArgs) Handles mM07HDisplay.evLoadFile
        ' 07HTMS file load call
        LoadDeviceDataFile("")
    End Sub
    Private Sub mM07HDisplay_evMakeDataTX(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evMakeDataTX
        ' 07HTMS transmit call
        MakeDataTX(e.ByteArray, e.BooleanValue)
    End Sub
    Private Sub mM07HDisplay_evSaveDiag3File(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evSaveDiag3File
        ' 07HTMS file save call
        MakeSaveString(e.ByteArray, e.StringValue, e.BooleanValue)
    End Sub
    Private Sub mM07HDisplay_evSetTemperature(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evSetTemperature
        ' 07HTMS temperature event
        SettingTemperatureSave(e.ByteValue)
    End Sub
    Private Sub mM07HDisplay_evSetUnit(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evSetUnit
        ' 07HTMS linear unit event
        SettingUnitsSave(e.IntegerValue)
    End Sub
    Private Sub mM07HDisplay_evShowHelp(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evShowHelp
        ' 07HTMS interface call
        ShowHelp(e.IntegerValue, e.IntegerValue2, e.StringValue)
    End Sub
    Private Sub mM07HDisplay_evShowInfo(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evShowInfo
        ' 07HTMS interface call
        ShowProgramInfo(e.StringValue, e.StringValue2)
    End Sub
    ''' <summary>
    ''' The TMS report uses seven columns.
    ''' </summary>
    Private Sub mM07HDisplay_evShowRtxReport(ByVal sender As Object, ByVal e As M07HTMS.clsCommonEventArgs) Handles mM07HDisplay.evShowRtxReport
        ' 07HTMS report call
        Dim aColumnStartPosition(6) As Integer
        ' Offsets 20, 40, 220, 280, 340, 400 and 460 make the last five columns 60 units apart.
        aColumnStartPosition(0) = 20
        aColumnStartPosition(1) = 40
        aColumnStartPosition(2) = 220
        aColumnStartPosition(3) = 280
        aColumnStartPosition(4) = 340
        aColumnStartPosition(5) = 400
        aColumnStartPosition(6) = 460
        frmReportRTX.DataIn(e.StringValue, e.StringValue2, e.StringArray, e.StringArrayWithTwoDimensions, aColumnStartPosition)
        frmReportRTX.Show()
    End Sub
#End Region


#Region "M08HTTSLSN events"
    ''' <summary>
    ''' Routing for mM08HDisplay, which serves devices 8, 9, 20, 21 and 28.
    ''' </summary>
    Private Sub mM08HDisplay_evClose(ByVal sender As Object, ByVal e As EventArgs) Handles mM08HDisplay.evClose
        ' 08HTTSLSN close button was pressed; close program
        CloseProgram()
    End Sub
    Private Sub mM08HDisplay_evCOMPort(ByVal sender As Object, ByVal e As EventArgs) Handles mM08HDisplay.evCOMPort
        ' 08HTTSLSN interface call
        ChangeInterface()
    End Sub
    Private Sub mM08HDisplay_evLanguage(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evLanguage
        ' 08HTTSLSN language call
        ChangeLanguageFiltered(e.ByteArray)
    End Sub
    Private Sub mM08HDisplay_evLoadFile(ByVal sender As Object, ByVal e As EventArgs) Handles mM08HDisplay.evLoadFile
        ' 08HTTSLSN file load call
        LoadDeviceDataFile("")
    End Sub
    Private Sub mM08HDisplay_evLogData(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evLogData
        ' 08HTTSLSN store data call
        Dim sLogValue1 = e.StringValue
        Dim sLogValue2 = e.StringValue2
        Dim iLogValue = e.IntegerValue
        Dim aLogArray1 = e.StringArray
        Dim aLogArray2 = e.StringArray2
        Dim sLogValue3 = e.StringValue3
        Dim lngLogValue = e.LongValue
        frmLog.LogData(sLogValue1, sLogValue2, iLogValue, aLogArray1, aLogArray2, sLogValue3, lngLogValue)
    End Sub
    ''' <summary>
    ''' BooleanValue chooses whether MakeDataTX appends CRC bytes.
    ''' </summary>
    Private Sub mM08HDisplay_evMakeDataTX(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evMakeDataTX
        ' 08HTTSLSN transmit call
        MakeDataTX(e.ByteArray, e.BooleanValue)
    End Sub
    Private Sub mM08HDisplay_evSaveDiag3File(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evSaveDiag3File
        ' 08HTTSLSN file save call
        MakeSaveString(e.ByteArray, e.StringValue, e.BooleanValue)
    End Sub
    Private Sub mM08HDisplay_evSetTemperature(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evSetTemperature
        ' 08HTTSLSN temperature event
        SettingTemperatureSave(e.ByteValue)
    End Sub
    Private Sub mM08HDisplay_evSetUnit(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evSetUnit
        ' 08HTTSLSN set linear units
        SettingUnitsSave(e.IntegerValue)
    End Sub
    Private Sub mM08HDisplay_evShowHelp(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evShowHelp
        ' 08HTTSLSN interface call
        ShowHelp(e.IntegerValue, e.IntegerValue2, e.StringValue)
    End Sub
    Private Sub mM08HDisplay_evShowInfo(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evShowInfo
        ' 08HTTSLSN interface call
        ShowProgramInfo(e.StringValue, e.StringValue2)
    End Sub
    Private Sub mM08HDisplay_evShowLogger(ByVal sender As Object, ByVal e As EventArgs) Handles mM08HDisplay.evShowLogger
        ' 08HTTSLSN interface call
        ShowLog()
    End Sub
    ''' <summary>
    ''' The same five column offsets as the TPS report.
    ''' </summary>
    Private Sub mM08HDisplay_evShowRtxReport(ByVal sender As Object, ByVal e As M08HTTSLSN.clsCommonEventArgs) Handles mM08HDisplay.evShowRtxReport
        ' 08HTTSLSN report call
        Dim aColumnStartPosition(4) As Integer
        aColumnStartPosition(0) = 20
        aColumnStartPosition(1) = 40
        aColumnStartPosition(2) = 220
        aColumnStartPosition(3) = 330
        aColumnStartPosition(4) = 440
        frmReportRTX.DataIn(e.StringValue, e.StringValue2, e.StringArray, e.StringArrayWithTwoDimensions, aColumnStartPosition)
        frmReportRTX.Show()

    End Sub
#End Region


#Region "Show Log"
    ''' <summary>
    ''' Shows and raises the log window. It can be called from any display module that raises
    ''' evShowLogger.
    ''' </summary>
    Friend Sub ShowLog()
        ' The default instance is the one logger window; frmLog_FormClosed clears the flag.
        frmLog.Show()
        ' BringToFront keeps the log visible above a display window that is already open.
        frmLog.BringToFront()
        ' From now on RcvDataShow passes "1" in aParam(5) with each telegram.
        gblnLogOpen = True
    End Sub
#End Region


End Class
