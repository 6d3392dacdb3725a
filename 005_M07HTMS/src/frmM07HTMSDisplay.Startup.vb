' Startup and shutdown code for the display form. The constructor loads the shared string table,
' derives scale factors from label positions, sets up the gauge and bargraphs, and centres the
' wait indicator. The Load handler then relabels menus and controls from that table. On closing,
' the form autosaves only when no file was loaded, and afterwards raises evClose. The properties
' expose backing fields read-only outside the class, except SerialNumberChoosen, which any code in
' the assembly may set.
#Region "Option Statements"

Option Explicit On
Option Strict On
Option Infer Off

#End Region

Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

#Region "Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:     DiagDataSet
    ' Purpose:  dataset with header and hexadezimal data bytes
    ' Parameter:I/O: hexadezimal data bytes
    ' Returns:  -
    '
    ' Last Change: 19.01.2010
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Property DiagDataSet() As DataSet
        Get
            ' Assigning to the property name sets the return value. The setter is private, so only
            ' code in this class can replace the dataset.
            DiagDataSet = mDiagDataSet
        End Get
        Private Set(ByVal value As DataSet)
            mDiagDataSet = value
        End Set
    End Property

    Friend Property DiagFileName() As String
        Get
            ' The file name is readable across the assembly, but only this class assigns it
            ' through the private setter.
            DiagFileName = mDiagFileName
        End Get
        Private Set(ByVal value As String)
            mDiagFileName = value
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:     DiagLanguageId
    ' Purpose:  Language id for detecting the common text
    ' Parameter:I/O: LS0 = default (English)
    '                LS1 = german
    '                LS2 = french
    '                LS3 = spanish
    '                LS4 = italian
    '                LS5 = portuguese
    '                LS6 = danish
    ' Returns:  -
    '
    ' Last Change: 03.09.2010
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Property DiagLanguageId() As Byte
        Get
            ' No range check is made, so a byte outside the listed language codes is returned
            ' unchanged.
            DiagLanguageId = mDiagLanguageId
        End Get
        Private Set(ByVal value As Byte)
            mDiagLanguageId = value
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:     DiagTemperature
    ' Purpose:  temperatur setting for knowing this in all procedures
    ' Parameter:I/O: 0 = Celsius (default)
    '                1 = Fahrenheit
    ' Returns:  -
    '
    ' Last Change: 23.02.2011
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Property DiagTemperature() As Byte
        Get
            DiagTemperature = mDiagTemperature
        End Get
        Private Set(ByVal value As Byte)
            ' The stored byte is not validated, so values other than 0 and 1 pass through as
            ' given.
            mDiagTemperature = value
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:     DiagUnits
    ' Purpose:  units setting for knowing this in all procedures
    ' Parameter:I/O: 0 = abstract
    '                1 = Volt
    '                2 = percent obs./m
    '                3 = obs./m
    '                4 = lm/m3
    '                5 = Fraction
    '                6 = percent/LEL
    ' Returns:  -
    '
    ' Last Change: 26.01.2011
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Property DiagUnits() As Byte
        Get
            DiagUnits = mDiagUnits
        End Get
        Private Set(ByVal value As Byte)
            ' Like the temperature setting, the unit code is stored without checking it against
            ' the listed values.
            mDiagUnits = value
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:     SerialNumberChoosen
    ' Purpose:  serial number of the detector
    ' Parameter:I/O: 4 digits
    ' Returns:  -
    '
    ' Last Change: 26.01.2010
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Property SerialNumberChoosen() As UInteger
        Get
            SerialNumberChoosen = mSerialNumberChoosen
        End Get
        Set(ByVal value As UInteger)
            ' This setter has no Private modifier, so any code in the assembly can change the
            ' chosen serial number. Nothing limits it to four digits, and UInteger rules out
            ' negative values.
            mSerialNumberChoosen = value
        End Set
    End Property

#End Region

    Private Sub frmM07HTMSDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        ' FormClosed follows FormClosing, so listeners on evClose are notified only after the
        ' autosave attempt has run.
        RaiseEvent evClose()
    End Sub

#Region "Declarations"
    Dim mclsM07HTMSData As New clsM07HTMSData

    ' graphical items
    Dim mclsGauge01 As New clsGraph
    ''' <summary>
    ''' The constructor sets up mclsGraph01 and mclsGraph02 as bargraphs and mclsGauge01 as a gauge.
    ''' </summary>
    Dim mclsGraph01 As New clsGraph
    Dim mclsGraph02 As New clsGraph
    Dim mclsGraph03 As New clsGraph

    ' device search form
    Dim mfrmDeviceSearch As New frmDeviceSearch

    'Program code variables

    Dim mbDeviceSettingsUserMode As Boolean = False
    Dim mbAirflowSettingsUserMode As Boolean = False

    Dim mclsCR As New CommonRes.clsCommonRes
    Dim mbLastKnownDTRState As Boolean = True

    ' commonly used text
    Dim msLang_On As String = "Ein"
    ''' <summary>
    ''' These German texts are only defaults. The Load handler replaces On, Off, Receive and
    ''' ReceiveInvalid from the string table.
    ''' </summary>
    Dim msLang_Off As String = "Aus"
    Dim msLang_Receive As String = "Empfang"
    Dim msLang_ReceiveInvalid As String = "Empfangsdaten ungültig"

    ''' <summary>
    ''' Load does not reassign this text or the texts below it, so they start out in German whatever
    ''' the language setting.
    ''' </summary>
    Dim msLang_PrintDate As String = "Ausdruck vom"

    Dim msLang_Small As String = "klein"
    Dim msLang_Medium As String = "mittel"
    Dim msLang_Large As String = "groß"
    Dim msLang_VeryLarge As String = "sehr groß"

    Dim msLang_frmReportCommentHeadline As String = "Kommentarzeilen zum Protokoll"

    Dim msLang_Minutes As String = "min"
    Dim msLang_Seconds As String = "s"
    Dim msLang_Voltage As String = "V"


#End Region

    Dim mbDeviceSearchIsActive As Boolean = False
    Dim mbLockSerialNumber As Boolean = False
    ''' <summary>
    ''' An empty string means no file has been loaded, and FormClosing relies on that to decide
    ''' whether to autosave.
    ''' </summary>
    Dim msLoadedFileName As String = ""

    ''' <summary>
    ''' An upper bound of 4 gives five elements, indices 0 to 4, in each array.
    ''' </summary>
    Dim madblLocTimeMin(4) As Double
    Dim madblLocTimeMax(4) As Double

    Public Sub New()
        InitializeComponent()

        ' The string table must be fetched here, before lblProgressBarWait reads maText(204)
        ' further down in this constructor.
        maText = mclsCR.GetStrings

        ' The factor is the horizontal distance between Label1 and Label2 divided by 827. For
        ' example, a distance of 1654 gives mfScaleX = 2.0. "/" yields a Double, so the ratio is
        ' not truncated before CSng. mfScaleY does the same with Label1.Top minus Label3.Top over
        ' 645.
        mfScaleX = CSng((Label2.Left - Label1.Left) / 827)
        mfScaleY = CSng((Label1.Top - Label3.Top) / 645)

        ' The scale is set before the initial bar value and the colours are assigned.
        SetGraph01_Scale_0_10()
        With mclsGraph01
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        ' The main alarm marker is placed with the value 100 and the pre-alarm marker with 66,
        ' both against the bounds 0 and 100.
        SetAlarmLevelPosition(fraAlarmLevel01, 100, 0, 100)
        SetAlarmLevelPosition(fraAlarmPreLevel01, 66, 0, 100)

        SetGraph02_Scale_0_100()
        With mclsGraph02
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        ' The gauge starts at 0 percent, with the same yellow and gold colours as the bargraphs.
        With mclsGauge01
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With

        ' The settings panels and room identification display are filled before the form is first
        ' shown.
        ShowSettingsDevice()
        ShowSettingsAirflowDevice()
        ShowDataRoomIdent()

        With objProgressBarWait
            ' The bar is centred horizontally in fraCustomer. For example, Left 10, Width 400 and
            ' a bar width of 200 give 10 + 100 = 110. Vertically it is centred and then raised by
            ' 40 pixels. CInt rounds any .5 result to the nearest even integer.
            .Left = CInt(fraCustomer.Left + (fraCustomer.Width - .Width) / 2)
            .Top = CInt(fraCustomer.Top - 40 + (fraCustomer.Height - .Height) / 2)
        End With

        With lblProgressBarWait
            ' The label text is set before its width is used for centring. The label is then
            ' placed 20 pixels above the progress bar.
            .Text = maText(204)
            .Left = CInt(fraCustomer.Left + (fraCustomer.Width - .Width) / 2)
            .Top = objProgressBarWait.Top - 20
        End With

        ' The form starts in the collecting-data state, with help turned off.
        ShowCollectingDeviceData(True)
        SetHelp(False)
    End Sub

    Private Sub frmM07HTMSDisplay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        Try
            ' Autosave runs only for live data, not when a file is being viewed. The counter is
            ' reset to 0 before AutoSave is called. The empty Catch means a failed autosave never
            ' stops the form from closing.
            If msLoadedFileName = "" Then
                miAutosaveCounter = 0
                AutoSave()
            End If
        Catch ex As Exception

        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' '
    ' Name:         frmM07HTMSDisplay_Load
    ' Purpose:      Load main routine
    ' Parameter:I/O: -
    ' Returns:      -
    '
    ' Created:      20.01.2010
    ' Last Change:  12.10.2010
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub frmM07HTMSDisplay_Load(sender As System.Object, e As System.EventArgs) _
        Handles MyBase.Load

        ' The table is fetched again so that the captions below use the current strings.
        maText = mclsCR.GetStrings

        ' The path is built under the user's Documents folder. Nothing here creates the folder.
        gsDiag4UserDirAutoSave = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DIAG4\AutoSave"

        ' Any exception here, such as an index outside maText, silently skips the remaining
        ' assignments. Later controls then keep their designer text, and the four msLang_ texts
        ' stay German.
        Try
            ' The add-on menu is hidden and given an empty caption.
            MnuAddOnToolStripMenuItem.Visible = False

            MnuAddOnToolStripMenuItem.Text = ""
            MnuMessagesToolStripMenuItem.Text = ""

            MunUnitsToolStripMenuItem.Text = maText(4)
            MnuDeviceToolStripMenuItem.Text = maText(90)
            MnuSearchDeviceToolStripMenuItem.Text = maText(91)


            MnuHelpToolStripMenuItem1.Text = maText(223)

            lblSerialDeviceD.Text = maText(23)
            lblLED_RX1.Text = maText(21)

            TabPage1.Text = maText(1)
            TabPage2.Text = maText(2)
            TabPage3.Text = maText(3)
            TabPage4.Text = maText(89)


            ' The smoke-level frame reuses text 4, as the units menu does.
            fraSmokelevel01.Text = maText(4)
            lblAlarmLevel01.Text = maText(5)
            lblAlarmPreLevel01.Text = maText(6)

            fraStatus01.Text = maText(8)
            fraStatus01LSN.Text = maText(8)
            lblLEDPower01.Text = maText(9)
            lblLSN_LEDPower01.Text = maText(9)
            lblLEDFault01.Text = maText(10)
            lblLSN_LEDFault01.Text = maText(10)
            lblLEDLSNready01.Text = maText(83)


            fraRelays01.Text = maText(82)
            lblRelayAlarmMain01.Text = maText(5)
            lblRelayFault01.Text = maText(10)

            fraResetAlarm01.Text = maText(12)
            btnResetAlarm01.Text = maText(13)

            ' The temperature and airflow frames share text 16.
            fraTemperature01.Text = maText(16)
            fraAirFlow01.Text = maText(16)

            fraDetectorState01.Text = maText(62)

            fraRoomIdent01.Text = maText(89)
            ' The labels A to E take indices 115 down to 111, in reverse order. This matches the
            ' mapping of the air-sampling point labels.
            lblRoomIdent_A.Text = maText(115)
            lblRoomIdent_B.Text = maText(114)
            lblRoomIdent_C.Text = maText(113)
            lblRoomIdent_D.Text = maText(112)
            lblRoomIdent_E.Text = maText(111)

            fraMessages.Text = ""
            fraMessagesReset.Text = maText(58)
            btnMessagesReset.Text = maText(13)

            lblErrAirflowTooLarge.Text = maText(46)
            lblErrAirflowTooSmall.Text = maText(47)

            lblErrAirflow07.Text = maText(93)
            lblErrAirflow05.Text = maText(94)
            lblErrAirflow06.Text = maText(95)
            lblErrDetectorDusty.Text = maText(96)
            lblErrDetectorFault.Text = maText(97)
            lblErrProgramFault.Text = maText(49)
            lblErrWrongSensitivity.Text = maText(221)
            lblErrFirePanelInterfaceDefective.Text = maText(98)
            lblErrRedundancyFanActive.Text = maText(99)

            fraMessagesLegend.Text = maText(29)
            lblErrActLegend.Text = maText(30)
            lblErrSavLegend.Text = maText(31)

            fraSwParaNr.Text = ""
            lblSoftwareD.Text = maText(24)
            lblParameterD.Text = maText(25)

            fraSettings.Text = ""
            lblSensitivityD.Text = maText(33)
            lblAlarmDelayD.Text = maText(34)
            lblAirflowThresholdD.Text = maText(35)
            lblFaultDelayD.Text = maText(36)
            lblAlarmPreLevelD.Text = maText(100)
            lblFaultLatchD.Text = maText(37)
            lblDynamicAirflowD.Text = maText(135)
            lblRoomIdentD.Text = maText(89)
            lblLogicSensD.Text = maText(38)
            lblMainAlarmRoomIdentD.Text = maText(136)

            btnSettingsCancel.Text = maText(101)
            btnSettingsUser.Text = maText(102)
            btnSettingsStandard.Text = maText(103)
            btnSettingsSave.Text = maText(104)

            fraSettingsAirflow.Text = ""
            lblGeoHeightD.Text = maText(105)
            lblGeoHeightU.Text = maText(87)
            lblAirPressureD.Text = maText(106)
            lblAirPressureU.Text = maText(107)

            lblFanVoltageD.Text = maText(108)
            lblAirflowInitActive.Text = maText(109)

            btnSettingsAirflowCancel.Text = maText(101)
            btnSettingsAirflowUser.Text = maText(102)
            btnSettingsAirflowStandard.Text = maText(103)
            btnSettingsAirflowSave.Text = maText(110)

            lblSmokelevel04.Text = maText(4)
            lblAirSamplingPointE.Text = maText(111)
            lblAirSamplingPointD.Text = maText(112)
            lblAirSamplingPointC.Text = maText(113)
            lblAirSamplingPointB.Text = maText(114)
            lblAirSamplingPointA.Text = maText(115)
            lblAirSamplingAmountOf.Text = maText(116)

            lblBlowOutTimeD.Text = maText(117)
            lblBlowOutFanD.Text = maText(118)
            lblIntakeFanD.Text = maText(119)
            ' The learn-mode labels repeat texts 117 to 119 from the blow-out and intake labels.
            lblBlowOutTimeDLearn.Text = maText(117)
            lblBlowOutFanDLearn.Text = maText(118)
            lblIntakeFanDLearn.Text = maText(119)
            lblPreSelectionTime.Text = maText(120)
            lblEstablishTransportTime.Text = maText(121)

            btnLocSingleHoleLearningStart.Text = maText(122)
            btnLocSingleHoleLearningAbort.Text = maText(101)

            lblMeasuringActive.Text = maText(123)
            lblTrainingModeActive.Text = maText(124)

            btnSettingsRoomIdentSave.Text = maText(104)

            btnRoomIdentLearn.Text = maText(125)
            btnRoomIdentCancel.Text = maText(101)
            btnRoomIdentTest.Text = maText(126)
            fraMessagesLegendRoomIdent04.Text = maText(29)
            lblLegFireAreaNotDetected.Text = maText(127)
            lblLegFireAreaDetected.Text = maText(128)
            lblLegNotEstablishedTransportTime.Text = maText(129)
            lblLegEstablishedTransportTime.Text = maText(130)
            lblLegEstablishedTransportInvalid.Text = maText(131)

            fraRoomIdentExtIndicatorTest04.Text = maText(132)
            lblIndicatorSelection.Text = maText(133)
            lblIndicatorActuallyD.Text = maText(134)


            ' These replace the German defaults. Receive shares index 21 with lblLED_RX1.
            msLang_On = maText(195)
            msLang_Off = maText(196)
            msLang_Receive = maText(21)
            msLang_ReceiveInvalid = maText(22)

        Catch ex As Exception

        End Try

    End Sub

End Class
