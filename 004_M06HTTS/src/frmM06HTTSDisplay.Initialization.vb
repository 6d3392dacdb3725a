' Drives a display form that shows live data for two detectors side by side. The constructor
' resets the bargraph and gauge helper objects, places the alarm-level markers and sets up two
' banks of ten switch pictures. The Load handler then records the starting layout of several
' frames and replaces the designer captions with localized strings. These strings come from one
' array, read by fixed index. Closing the form raises evClose, so whatever opened it can react
' after the window is gone.
Imports CommonRes

Partial Public Class frmM06HTTSDisplay
    Inherits Form

#Region "   Events"


    ''' <summary>
    ''' FormClosed fires after the window has closed, so listeners to evClose see the form as
    ''' already gone.
    ''' </summary>
    Private Sub frmM06HTTSDisplay_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent evClose()
    End Sub

#End Region


#Region "   Variables"

    ''' <summary>
    ''' One data holder per form instance, created with the form, so every display starts with a
    ''' fresh data set.
    ''' </summary>
    Private mclsM06HTTSData As New clsM06HTTSData()
    ''' <summary>
    ''' Graphs 01 and 03 get the 0–10 scale and alarm markers in the constructor, while 02 and 04
    ''' get the 0–100 scale and no markers.
    ''' </summary>
    Private mclsGraph01 As New clsGraph()
    Private mclsGraph02 As New clsGraph()
    Private mclsGraph03 As New clsGraph()
    Private mclsGraph04 As New clsGraph()
    ''' <summary>
    ''' The gauges reuse clsGraph but are driven only through its Gauge properties, never the
    ''' Bargraph ones.
    ''' </summary>
    Private mclsGauge01 As New clsGraph()
    Private mclsGauge02 As New clsGraph()
    ''' <summary>
    ''' Supplies the localized string array that the Load handler reads by position.
    ''' </summary>
    Private mclsCR As New CommonRes.clsCommonRes()


#Region "       Window Resizing"

#End Region

#Region "       Dataview Properties"

    ''' <summary>
    ''' The getter is Friend and the setter Private, so other code in the assembly can read the
    ''' diagnostic data set but only this form can replace it.
    ''' </summary>
    Friend Property DiagDataSet() As DataSet
        Get
            DiagDataSet = mDiagDataSet
        End Get
        Private Set(value As DataSet)
            mDiagDataSet = value
        End Set
    End Property

    ''' <summary>
    ''' Same access pattern as DiagDataSet: readable within the assembly, assignable only inside the
    ''' form.
    ''' </summary>
    Friend Property DiagFileName() As String
        Get
            DiagFileName = mDiagFileName
        End Get
        Private Set(value As String)
            mDiagFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Byte-typed, so the stored language id is limited to 0–255.
    ''' </summary>
    Friend Property DiagLanguageId() As Byte
        Get
            DiagLanguageId = mDiagLanguageId
        End Get

        Private Set(value As Byte)
            mDiagLanguageId = value
        End Set
    End Property

    ''' <summary>
    ''' Byte-typed, so any temperature setting kept here must fit in 0–255.
    ''' </summary>
    Friend Property DiagTemperature() As Byte
        Get
            DiagTemperature = mDiagTemperature
        End Get

        Private Set(value As Byte)
            mDiagTemperature = value
        End Set
    End Property

    ''' <summary>
    ''' Byte-typed like the other diagnostic settings, so only values 0–255 can be stored.
    ''' </summary>
    Friend Property DiagUnits() As Byte
        Get
            DiagUnits = mDiagUnits
        End Get

        Private Set(value As Byte)
            mDiagUnits = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The last known DTR state starts as True before anything has been observed, and the loaded
    ''' file name starts empty.
    ''' </summary>
    Private mbLastKnownDTRState As Boolean = True
    Private msLoadedFileName As String = ""

#End Region

#Region "   Language strings"

    ''' <summary>
    ''' These initializers are German fallbacks. Only Receive, ReceiveInvalid, the four size words,
    ''' States, Settings and ErrMessages are replaced in the Load handler. On, Off, PrintDate,
    ''' Minutes, Seconds and the report headline keep their German text.
    ''' </summary>
    Private msLang_On As String = "Ein"
    Private msLang_Off As String = "Aus"

    Private msLang_Receive As String = "Empfang"
    Private msLang_ReceiveInvalid As String = "Empfangsdaten ungültig"
    ''' <summary>
    ''' Fields declared without an initializer hold Nothing until assigned. In Visual Basic,
    ''' concatenating Nothing with &amp; yields empty text rather than an error.
    ''' </summary>
    Private msLang_LoadSavedData1 As String
    Private msLang_LoadSavedData2 As String
    Private msLang_LoadSavedData3 As String
    Private msLang_LoadSavedData4 As String
    Private msLang_SaveChangedSettings1 As String
    Private msLang_SaveChangedSettings2 As String
    Private msLang_SaveChangedSettings3 As String
    Private msLang_SaveChangedSettings4 As String
    Private msLang_LoadedSettings As String
    Private msLang_SavedSettings As String
    Private msLang_WriteEepromDataCnt As String
    Private msLang_WriteEepromOneDetector As String
    Private msLang_WriteEepromTwoDetectors As String
    Private msLang_WriteEepromDetector As String
    Private msLang_PrintDate As String = "Ausdruck vom"
    Private msLang_Small As String = "klein"
    Private msLang_Medium As String = "mittel"
    Private msLang_Large As String = "groß"
    Private msLang_VeryLarge As String = "sehr groß"
    Private msLang_frmReportCommentHeadline As String = "Kommentarzeilen zum Protokoll"
    Private msLang_LoggerIsRunning As String
    Private msLang_Minutes As String = "min"
    Private msLang_Seconds As String = "s"
    Private msLang_OverwriteData As String
    Private msLang_StartLoggerPlus1 As String
    Private msLang_StartLoggerPlus2 As String
    Private msLang_AppErrComNoData As String
    Private msLang_AppErrComNoDataAvailable As String

    Private msLang_States As String = "Zustände"
    Private msLang_Settings As String = "Einstellungen"
    Private msLang_ErrMessages As String = "Störungsmeldungen"

#End Region ' language strings

#Region "   Sub-/function forms"

#Region "   Initialisation"

    ''' <summary>
    ''' InitializeComponent must run first, because every later step touches designer-created
    ''' controls and would fail on Nothing references before it.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        SetGraph01_Scale_0_10()
        With mclsGraph01
            ' The percent value is computed from a reading of 0 within the range 0 to 100, so the
            ' bar starts from the bottom of its range.
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
            ' SetAlarmLevelPosition is a form method, not a member of the With object. It places
            ' each marker frame on the 0–100 scale: main alarm at 100 (top), pre-alarm at 66
            ' (about two thirds) and info level at 33 (about one third).
            SetAlarmLevelPosition(fraAlarmLevel01, 100, 0, 100)
            SetAlarmLevelPosition(fraAlarmPreLevel01, 66, 0, 100)
            SetAlarmLevelPosition(fraAlarmInfoLevel01, 33, 0, 100)
        End With
        ' Graph 02 gets the 0–100 scale and colors but no alarm markers.
        SetGraph02_Scale_0_100()
        With mclsGraph02
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        ' Graph 03 mirrors graph 01 for the second detector, placing the 02 marker frames at the
        ' same 100/66/33 positions.
        SetGraph03_Scale_0_10()
        With mclsGraph03
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
            SetAlarmLevelPosition(fraAlarmLevel02, 100, 0, 100)
            SetAlarmLevelPosition(fraAlarmPreLevel02, 66, 0, 100)
            SetAlarmLevelPosition(fraAlarmInfoLevel02, 33, 0, 100)
        End With
        ' Graph 04 mirrors graph 02: 0–100 scale, same colors, no markers.
        SetGraph04_Scale_0_100()
        With mclsGraph04
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        ' The gauges take a percent value directly, with no range conversion, so 0 is set as is.
        With mclsGauge01
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With
        With mclsGauge02
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With

        ' The On and Off pictures are hidden from the start and never shown again here.
        picDIL_On.Visible = False
        picDIL_Off.Visible = False
        ' First bank of ten switch pictures, positions 0–9. AutoSize makes each box take the size
        ' of its image, and the single border keeps it visible when the image is blank.
        picDIL_0_01.AutoSize = True
        picDIL_1_01.AutoSize = True
        picDIL_2_01.AutoSize = True
        picDIL_3_01.AutoSize = True
        picDIL_4_01.AutoSize = True
        picDIL_5_01.AutoSize = True
        picDIL_6_01.AutoSize = True
        picDIL_7_01.AutoSize = True
        picDIL_8_01.AutoSize = True
        picDIL_9_01.AutoSize = True
        picDIL_0_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_1_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_2_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_3_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_4_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_5_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_6_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_7_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_8_01.BorderStyle = BorderStyle.FixedSingle
        picDIL_9_01.BorderStyle = BorderStyle.FixedSingle
        ' Second bank of ten switch pictures, configured the same way as the first.
        picDIL_0_02.AutoSize = True
        picDIL_1_02.AutoSize = True
        picDIL_2_02.AutoSize = True
        picDIL_3_02.AutoSize = True
        picDIL_4_02.AutoSize = True
        picDIL_5_02.AutoSize = True
        picDIL_6_02.AutoSize = True
        picDIL_7_02.AutoSize = True
        picDIL_8_02.AutoSize = True
        picDIL_9_02.AutoSize = True
        picDIL_0_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_1_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_2_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_3_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_4_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_5_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_6_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_7_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_8_02.BorderStyle = BorderStyle.FixedSingle
        picDIL_9_02.BorderStyle = BorderStyle.FixedSingle

    End Sub

#End Region ' Initialisation

#Region "   Set language"


#End Region ' set language

#End Region ' sub-/function forms

#Region "   Events"

    ''' -------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Handles FormLoad by applying the current language.
    ''' </summary>
    ''' 
    ''' <param name="sender">   The object on which the event occured </param>
    ''' <param name="e">        The generated parameters             </param>
    ''' -------------------------------------------------------------------------------------------
    Private Sub frmM06HTTSDisplay_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sCommonResources() As String

        ' The resource array is fetched once and then read by position, so each index must keep
        ' its meaning in the resource source.
        sCommonResources = mclsCR.GetStrings()

        ' The second tab control starts hidden, and it is sized like the first so it can fill the
        ' same space if it is shown.
        TabControl2.Visible = False
        TabControl2.Height = TabControl1.Height
        TabPage6.Height = TabPage1.Height

        ' These heights and tops are captured from the designer layout before any runtime change.
        ' They give fixed baselines for the relay, alarm-reset and temperature frames and the
        ' controls inside them.
        miFraRelays01Height = fraRelays01.Height
        miFraRelays01Top = fraRelays01.Top
        miLblRelayAlarmMain01Top = lblRelayAlarmMain01.Top
        miLblRelayAlarmPre01Top = lblRelayAlarmPre01.Top
        miLblRelayFault01Top = lblRelayFault01.Top

        miFraResetAlarm01Height = fraResetAlarm01.Height
        miFraResetAlarm01Top = fraResetAlarm01.Top
        miBtnResetAlarm01Top = btnResetAlarm01.Top

        miFraTemperature01Height = fraTemperature01.Height
        miFraTemperature01Top = fraTemperature01.Top
        miLblTemperature01Top = lblTemperature01.Top

        ' Any exception inside the block is swallowed. Assignments made before the failing line
        ' stay in place, and everything after it keeps its designer text or German default.
        Try
            ' The With block on the resource object provides no member access; every string comes
            ' from the array fetched above.
            With mclsCR
                ' The add-on and device-data menu items are hidden and blanked. The messages item
                ' is blanked but stays visible.
                MnuAddOnToolStripMenuItem.Visible = False
                MnuAddOnToolStripMenuItem.Text = ""
                MnuMessagesToolStripMenuItem.Text = ""
                MnuDevDataToolStripMenuItem.Visible = False
                MnuDevDataToolStripMenuItem.Text = ""
                ' Index 223 is read first and is the highest used. If the array has fewer than 224
                ' entries, an IndexOutOfRangeException is thrown on this line, the Catch swallows
                ' it, and no caption in the block is set.
                MnuHelpToolStripMenuItem1.Text = sCommonResources(223)

                lblLED_RX1.Text = sCommonResources(021)
                ' Per-detector tabs combine a shared resource with a number: if index 054 holds a
                ' word such as "State", the tabs read "State 1" and "State 2". Indexes 054 and 055
                ' thus yield four tabs.
                TabPage1.Text = sCommonResources(054) & " 1"
                TabPage2.Text = sCommonResources(055) & " 1"
                TabPage3.Text = sCommonResources(054) & " 2"
                TabPage4.Text = sCommonResources(055) & " 2"
                TabPage5.Text = sCommonResources(002)
                fraSmokelevel01.Text = sCommonResources(004)
                lblAlarmLevel01.Text = sCommonResources(005)
                lblAlarmPreLevel01.Text = sCommonResources(006)
                lblAlarmInfoLevel01.Text = sCommonResources(007)
                ' The second detector reuses the same indexes 004–007 as the first, so both
                ' columns always show identical captions.
                fraSmokelevel02.Text = sCommonResources(004)
                lblAlarmLevel02.Text = sCommonResources(005)
                lblAlarmPreLevel02.Text = sCommonResources(006)
                lblAlarmInfoLevel02.Text = sCommonResources(007)
                fraStatus01.Text = sCommonResources(008)
                lblLEDPower01.Text = sCommonResources(009)
                lblLEDFault01.Text = sCommonResources(010)
                lblLEDSwitchOff01.Text = sCommonResources(053)
                fraStatus02.Text = sCommonResources(008)
                lblLEDPower02.Text = sCommonResources(009)
                lblLEDFault02.Text = sCommonResources(010)
                lblLEDSwitchOff02.Text = sCommonResources(053)
                fraRelays01.Text = sCommonResources(011)
                lblRelayAlarmMain01.Text = sCommonResources(005)
                lblRelayAlarmPre01.Text = sCommonResources(006)
                lblRelayAlarmInfo01.Text = sCommonResources(007)
                lblRelayFault01.Text = sCommonResources(010)
                fraRelays02.Text = sCommonResources(011)
                lblRelayAlarmMain02.Text = sCommonResources(005)
                lblRelayAlarmPre02.Text = sCommonResources(006)
                lblRelayAlarmInfo02.Text = sCommonResources(007)
                lblRelayFault02.Text = sCommonResources(010)
                fraResetAlarm01.Text = sCommonResources(012)
                fraResetAlarm02.Text = sCommonResources(012)
                btnResetAlarm01.Text = sCommonResources(013)
                btnResetAlarm02.Text = sCommonResources(013)
                fraTemperature01.Text = sCommonResources(015)
                fraTemperature02.Text = sCommonResources(015)
                fraAirFlow01.Text = sCommonResources(016)
                ' The gauge labels run 2, 1, 0 but read indexes 017, 019, 018. The middle label
                ' takes 019, so the indexes are not in the labels' order.
                lblGauge01_2.Text = sCommonResources(017)
                lblGauge01_1.Text = sCommonResources(019)
                lblGauge01_0.Text = sCommonResources(018)
                fraAirFlow02.Text = sCommonResources(016)
                lblGauge02_2.Text = sCommonResources(017)
                lblGauge02_1.Text = sCommonResources(019)
                lblGauge02_0.Text = sCommonResources(018)
                fraDetectorState01.Text = sCommonResources(062)
                fraDetectorState02.Text = sCommonResources(062)
                fraMessagesMainboard.Text = sCommonResources(057)
                ' The detector message frames use index 032 plus a detector number, giving the
                ' same base text as the settings frames below but without a suffix there.
                fraMessagesDetector01.Text = sCommonResources(032) & " 1"
                fraMessagesDetector02.Text = sCommonResources(032) & " 2"
                fraMessagesReset.Text = sCommonResources(058)
                btnMessagesReset.Text = sCommonResources(013)
                fraMessagesLegend.Text = sCommonResources(029)
                lblErrActLegend.Text = sCommonResources(030)
                lblErrSavLegend.Text = sCommonResources(031)
                fraDetector01.Text = sCommonResources(032)
                lblSensitivityD01.Text = sCommonResources(033)
                lblAlarmDelayD01.Text = sCommonResources(034)
                lblAirflowThresholdD01.Text = sCommonResources(035)
                lblFaultDelayD01.Text = sCommonResources(036)
                lblFaultLatchD01.Text = sCommonResources(037)
                lblLogicSensD01.Text = sCommonResources(038)
                fraDetector02.Text = sCommonResources(032)
                lblSensitivityD02.Text = sCommonResources(033)
                lblAlarmDelayD02.Text = sCommonResources(034)
                lblAirflowThresholdD02.Text = sCommonResources(035)
                lblFaultDelayD02.Text = sCommonResources(036)
                lblFaultLatchD02.Text = sCommonResources(037)
                lblLogicSensD02.Text = sCommonResources(038)
                lblAirflowInit01.Text = sCommonResources(039)
                lblAirflowInit02.Text = sCommonResources(039)
                lblDiagnosticLED01.Text = sCommonResources(040)
                lblDiagnosticLED02.Text = sCommonResources(040)
                lblConnector01.Text = sCommonResources(041)
                lblConnector02.Text = sCommonResources(041)
                lblSerialDetectorD01.Text = sCommonResources(023)
                lblSerialDetectorD02.Text = sCommonResources(023)
                lblSoftwareDetectorD01.Text = sCommonResources(024)
                lblSoftwareDetectorD02.Text = sCommonResources(024)
                lblSoftwareMainboardD01.Text = sCommonResources(056)
                lblSoftwareMainboardD02.Text = sCommonResources(056)
                ' Index 059 labels the communication fault for the mainboard and for both
                ' detectors, so one string covers all three.
                lblErrMainboardComFault.Text = sCommonResources(059)
                lblErrMainboardCommonError.Text = sCommonResources(060)
                lblErrMainboardCutOffFault.Text = sCommonResources(061)
                lblErrAirflowTooLarge01.Text = sCommonResources(046)
                lblErrAirflowTooSmall01.Text = sCommonResources(047)
                lblErrDetectorFault01.Text = sCommonResources(048)
                lblErrProgramFault01.Text = sCommonResources(049)
                lblErrDetectorDusty01.Text = sCommonResources(050)
                lblErrAirPressure01.Text = sCommonResources(051)
                lblErrAirflowLimit01.Text = sCommonResources(052)
                lblErrDetectorComFault01.Text = sCommonResources(059)
                lblErrAirflowTooLarge02.Text = sCommonResources(046)
                lblErrAirflowTooSmall02.Text = sCommonResources(047)
                lblErrDetectorFault02.Text = sCommonResources(048)
                lblErrProgramFault02.Text = sCommonResources(049)
                lblErrDetectorDusty02.Text = sCommonResources(050)
                lblErrAirPressure02.Text = sCommonResources(051)
                lblErrAirflowLimit02.Text = sCommonResources(052)
                lblErrDetectorComFault02.Text = sCommonResources(059)

                ' The receive text shares index 021 with the RX LED label, so the runtime message
                ' and the caption always match.
                msLang_Receive = sCommonResources(021)
                msLang_ReceiveInvalid = sCommonResources(022)
                ' The four size words come from consecutive indexes 042–045, replacing the German
                ' defaults only if loading reaches this point.
                msLang_Small = sCommonResources(042)
                msLang_Medium = sCommonResources(043)
                msLang_Large = sCommonResources(044)
                msLang_VeryLarge = sCommonResources(045)


                ' ErrMessages takes index 002, the same string shown on TabPage5, so the tab
                ' caption and this text stay identical.
                msLang_States = sCommonResources(001)
                msLang_Settings = sCommonResources(003)
                msLang_ErrMessages = sCommonResources(002)
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region ' events

End Class
