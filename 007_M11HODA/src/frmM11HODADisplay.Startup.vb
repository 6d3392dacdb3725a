' Sets up the HODA display form and supplies its captions in the current language. The constructor
' prepares the bar graph, the DIL pictures, the overlay that covers the graph, and the detector
' menu checks. Load then reads the common resource string table to fill the control captions and
' the receive and size texts, and calls SetHelp last. Closing the form raises evClose. The Diag
' properties can be read within the assembly, but only this class can set them.
Partial Public Class frmM11HODADisplay
    Inherits System.Windows.Forms.Form

#Region "General EVENTS (mostly For HO communication)"

#End Region

#Region "Internal PROPERTIES"
    ''' <summary>
    ''' Callers can read this, but only code inside this class can assign it, through the private
    ''' setter.
    ''' </summary>
    Friend Property DiagDataSet() As System.Data.DataSet
        Get
            Return mDiagDataSet
        End Get
        Private Set(ByVal value As System.Data.DataSet)
            mDiagDataSet = value
        End Set
    End Property

    Friend Property DiagFileName() As String
        Get
            Return mDiagFileName
        End Get
        Private Set(ByVal value As String)
            mDiagFileName = value
        End Set
    End Property

    Friend Property DiagLanguageId() As Byte
        Get
            Return mDiagLanguageId
        End Get
        Private Set(ByVal value As Byte)
            mDiagLanguageId = value
        End Set
    End Property

    Friend Property DiagTemperature() As Byte
        Get
            Return mDiagTemperature
        End Get
        Private Set(ByVal value As Byte)
            mDiagTemperature = value
        End Set
    End Property

    Friend Property DiagUnits() As Byte
        Get
            Return mDiagUnits
        End Get
        Private Set(ByVal value As Byte)
            mDiagUnits = value
        End Set
    End Property
#End Region

#Region ", __PRIVATE MEMBERS"
    Private mclsM11HODAData As New clsM11HODAData

    ''' <summary>
    ''' Of the two graph objects, only mclsGraph01 is configured in this part; mclsGauge01 is only
    ''' created here.
    ''' </summary>
    Private mclsGauge01 As New clsGraph

    Private mclsGraph01 As New clsGraph

    Private mclsCR As New CommonRes.clsCommonRes

    Private mbLastKnownDTRState As Boolean = True

    Private msLoadedFileName As String = ""

    ''' <summary>
    ''' These German defaults stay in use until Load overwrites them. Load replaces receive,
    ''' receive-invalid and the four size words. The print date, report comment headline, minutes
    ''' and seconds texts keep these values in this part.
    ''' </summary>
    Private msLang_Receive As String = "Empfang"
    Private msLang_ReceiveInvalid As String = "Empfangsdaten ungültig"
    Private msLang_PrintDate As String = "Ausdruck vom"
    Private msLang_Small As String = "klein"
    Private msLang_Medium As String = "mittel"
    Private msLang_Large As String = "groß"
    Private msLang_VeryLarge As String = "sehr groß"
    Private msLang_frmReportCommentHeadline As String = "Kommentarzeilen zum Protokoll"
    Private msLang_Minutes As String = "min"
    Private msLang_Seconds As String = "s"
#End Region

    Private Sub frmM11HODADisplay_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Raised after the form has closed, so listeners to evClose learn that the display is
        ' gone.
        RaiseEvent evClose()
    End Sub

#Region "Constructor and Load"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        SetGraph01_Scale_10_22()

        ' The starting bar value is the percent for a reading of 0 against bounds 10 and 22, which
        ' are the same numbers the scale call above names. The left and right colors set the two
        ' sides of the bar.
        With mclsGraph01
            .BargraphPercentValue = .BargraphConvertToPercent(0, 10, 22)
            .BargraphForecolorLeft = Color.Cyan
            .BargraphForecolorRight = Color.DodgerBlue
        End With

        ' The on/off DIL images start hidden. The four DIL pictures size to their images and get a
        ' single border so each one stands out.
        picDIL_On.Visible = False
        picDIL_Off.Visible = False
        picDIL_0.AutoSize = True
        picDIL_1.AutoSize = True
        picDIL_2.AutoSize = True
        picDIL_3.AutoSize = True
        picDIL_0.BorderStyle = BorderStyle.FixedSingle
        picDIL_1.BorderStyle = BorderStyle.FixedSingle
        picDIL_2.BorderStyle = BorderStyle.FixedSingle
        picDIL_3.BorderStyle = BorderStyle.FixedSingle

        ' The disabled picture takes the graph's location and size and a control-colored
        ' background. Whenever it is shown in front, it fully covers picGraph01.
        picGraph01Disabled.Location = picGraph01.Location
        picGraph01Disabled.Size = picGraph01.Size
        picGraph01Disabled.BackColor = SystemColors.Control

        ' Both checks come from the same flag, so exactly one detector item is checked.
        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not (mbLastKnownDTRState)
    End Sub

    Private Sub frmM11HODADisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The local aCR serves the lookups below. The second GetStrings call stores the table in
        ' maCR so it stays available after Load.
        Dim aCR As String() = mclsCR.GetStrings

        maCR = mclsCR.GetStrings

        ' If any lookup throws, such as an index beyond the array, the exception is swallowed.
        ' Every caption and msLang_ field after that point keeps its earlier text. SetHelp still
        ' runs because it sits outside the Try.
        Try

            ' The frame's Tag holds a priority value from the common resource FORMS set.
            fraAirFlow.Tag = CommonRes.FORMS.ePriority
            MnuAddOnToolStripMenuItem.Visible = False
            MnuAddOnToolStripMenuItem.Text = ""
            MnuMessagesToolStripMenuItem.Text = ""
            ' Some entries, such as 71, 30 and 35, are looked up by plain number instead of by a
            ' STRINGS member.
            MnuDetectorToolStripMenuItem.Text = aCR(71)
            MnuDetector1ToolStripMenuItem.Text = aCR(CommonRes.STRINGS.eLang_DETECTOR) & " I"
            MnuDetector2ToolStripMenuItem.Text = aCR(CommonRes.STRINGS.eLang_DETECTOR) & " II"
            MnuHelpToolStripMenuItem1.Text = aCR(CommonRes.STRINGS.eLang_Help)
            GroupBox2.Text = aCR(CommonRes.STRINGS.eLang_DETECTOR)
            lblSerialDeviceD.Text = aCR(CommonRes.STRINGS.eLang_COM)
            lblLED_RX1.Text = aCR(CommonRes.STRINGS.eLang_RX)

            ' The three tab captions come from consecutive OX resource entries.
            TabPage1.Text = aCR(CommonRes.STRINGS.eLang_OX0)
            TabPage2.Text = aCR(CommonRes.STRINGS.eLang_OX1)
            TabPage3.Text = aCR(CommonRes.STRINGS.eLang_OX2)

            fraO2Level.Text = aCR(CommonRes.STRINGS.eLang_OX0_OXT)
            fraStatus.Text = aCR(CommonRes.STRINGS.eLang_Status)
            lblLEDPower.Text = aCR(CommonRes.STRINGS.eLang_LED_Power)
            lblLEDFault.Text = aCR(CommonRes.STRINGS.eLang_LED_Fault)
            fraRelays.Text = aCR(CommonRes.STRINGS.eLang_OX3)
            lblRelayFault.Text = aCR(CommonRes.STRINGS.eLang_LED_Fault)

            fraO2Sensor.Text = aCR(CommonRes.STRINGS.eLang_OX4)
            lblLEDNormalOperation.Text = aCR(CommonRes.STRINGS.eLang_LED_Normal_Operation)
            lblHeatingUp.Text = aCR(CommonRes.STRINGS.eLang_LED_Heating_up)
            lblO2RangeD.Text = aCR(CommonRes.STRINGS.eLang_Range)

            fraAirFlow.Text = aCR(CommonRes.STRINGS.eLang_Airflow)
            fraAirFlow01.Text = aCR(CommonRes.STRINGS.eLang_Catheter)
            lblGauge01_2.Text = aCR(CommonRes.STRINGS.eLang_Sensor)

            lblGauge01_1.Text = aCR(CommonRes.STRINGS.eLang_Offset)
            lblGauge01_0.Text = aCR(CommonRes.STRINGS.eLang_Max)

            ' The messages frame shows no caption. Only its reset and legend sub-frames are
            ' labeled.
            fraMessages.Text = ""
            fraMessagesReset.Text = aCR(CommonRes.STRINGS.eLang_Messages_CLEAR_QUESTION)
            btnMessagesReset.Text = aCR(CommonRes.STRINGS.eLang_Yes)
            fraMessagesLegend.Text = aCR(CommonRes.STRINGS.eLang_Legend)
            lblErrActLegend.Text = aCR(30)
            lblErrSavLegend.Text = aCR(CommonRes.STRINGS.eLang_Saved)
            lblAirflowThresholdD.Text = aCR(35)
            lblFaultDelayD.Text = aCR(CommonRes.STRINGS.eLang_Err_CirquitCheckRestart)
            lblAirflowInit.Text = aCR(CommonRes.STRINGS.eLang_Err_Init)
            lblConnector.Text = aCR(CommonRes.STRINGS.eLang_Mnu_Connect)

            lblSoftwareD.Text = aCR(CommonRes.STRINGS.eLang_Software)
            lblErrProgramFault.Text = aCR(CommonRes.STRINGS.eLang_Err_FatalAppError)

            lblErrO2Measurement.Text = aCR(CommonRes.STRINGS.eLang_OX6)
            lblErrO2measurementDamaged.Text = aCR(CommonRes.STRINGS.eLang_OX7)

            lblErrAirflowTooLarge.Text = aCR(CommonRes.STRINGS.eLang_Err_TooLarge)
            lblErrAirflowTooSmall.Text = aCR(CommonRes.STRINGS.eLang_Err_TooSmall)

            lblErrAirflowLimit.Text = aCR(CommonRes.STRINGS.eLang_Limit_Reached)

            lblErrAirflowMeasurementDamaged.Text = aCR(CommonRes.STRINGS.eLang_Err_DefectSensor)

            lblErrAirPressure.Text = aCR(CommonRes.STRINGS.eLang_Err_AirPressure)

            'Print functionality and
            'Transfer-string
            msLang_Receive = aCR(CommonRes.STRINGS.eLang_RX) 'RX
            ' These two fields feed the transfer string and the printing texts, so they follow the
            ' resource language rather than the German defaults.
            msLang_ReceiveInvalid = aCR(CommonRes.STRINGS.eLang_RX_INVALID) 'RX_INVALID

            msLang_Small = aCR(CommonRes.STRINGS.eLang_small)
            msLang_Medium = aCR(CommonRes.STRINGS.eLang_medium)
            msLang_Large = aCR(CommonRes.STRINGS.eLang_Large)
            msLang_VeryLarge = aCR(CommonRes.STRINGS.eLang_VeryLarge)
        Catch ex As Exception

        End Try

        ' Runs after the caption setup, whether that setup finished or stopped early.
        SetHelp()

    End Sub
#End Region

End Class
