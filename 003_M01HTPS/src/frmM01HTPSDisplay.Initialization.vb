' Sets up the display form's starting state and its translated captions. The constructor puts two
' bargraphs and one gauge at their starting values with yellow and gold colours, places the alarm
' level markers on a 0 to 100 scale, styles the ten DIL switch pictures, and sets the detector
' menu checks from the stored DTR state. On Load, menu, tab, frame and label captions are taken
' from a string array at fixed positions, and some of the language fields used elsewhere are
' replaced. Closing the form raises evClose.
#Region "Imports"
Imports CommonRes

Imports System.Data.SqlClient


#End Region

Partial Public Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Declarations"


    Private mclsM01HTPSData As New clsM01HTPSData


    ''' <summary>
    ''' Two of these objects are driven as bargraphs and the third as a gauge. ReadOnly keeps each
    ''' reference fixed after construction.
    ''' </summary>
    Private ReadOnly mclsGraph01 As New clsGraph
    Private ReadOnly mclsGraph02 As New clsGraph
    Private ReadOnly mclsGauge01 As New clsGraph

    ''' <summary>
    ''' Supplies the localized string array that Load reads by index.
    ''' </summary>
    Private ReadOnly mclsCR As New clsCommonRes

    Private mbLastKnownDTRState As Boolean = True
    Private msLoadedFileName As String = ""

    ''' <summary>
    ''' German defaults. Load replaces only Receive, ReceiveInvalid and the four size words. On,
    ''' Off, PrintDate, the report headline, Minutes and Seconds keep these values.
    ''' </summary>
    Private msLang_On As String = "Ein"
    Private msLang_Off As String = "Aus"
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

    '####################################################################################################################################
    ' the starting point: the designer building the dialog
    ' this will throw events back to the M01HTPS which handles the serial interface
    '####################################################################################################################################

    Friend Property DiagDataSet() As DataSet
        Get
            Return mDiagDataSet
        End Get
        Private Set(ByVal value As DataSet)
            mDiagDataSet = value
        End Set
    End Property

    ''' <summary>
    ''' DiagFileName, DiagLanguageId, DiagTemperature and DiagUnits work like DiagDataSet. They can
    ''' be read anywhere in the assembly but set only inside this class.
    ''' </summary>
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

    ''' <summary>
    ''' Raised after the form has closed, whatever closed it, so the listener hears about user and
    ''' code closes alike.
    ''' </summary>
    Private Sub frmM01HTPSDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent evClose()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        SetGraph01_Scale_0_10()

        With mclsGraph01
            ' Both bargraphs get the same conversion with the same arguments, so they start out
            ' identical.
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With
        SetGraph02_Scale_0_10()
        With mclsGraph02
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        With mclsGauge01
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With

        '###########################################
        If Not SetAlarmLevelPosition(fraAlarmLevel, 100, 0, 100) Then
            ' The main alarm marker is shown only when SetAlarmLevelPosition reports success for
            ' 100 on the 0 to 100 scale.
            fraAlarmLevel.Visible = False
        Else
            fraAlarmLevel.Visible = True
        End If
        ' The pre-alarm and info markers go to 66 and 33 on the same scale. They are hidden
        ' regardless of the return value.
        SetAlarmLevelPosition(fraAlarmPreLevel, 66, 0, 100)
        fraAlarmPreLevel.Visible = False
        SetAlarmLevelPosition(fraAlarmInfoLevel, 33, 0, 100)
        fraAlarmInfoLevel.Visible = False
        '###########################################

        picDIL_On.Visible = False
        ' Both on/off switch images start hidden, next to the ten numbered switch boxes below.
        picDIL_Off.Visible = False

        ' AutoSize lets each box take its image's size. The FixedSingle border below outlines each
        ' of the ten positions.
        picDIL_0.AutoSize = True
        picDIL_1.AutoSize = True
        picDIL_2.AutoSize = True
        picDIL_3.AutoSize = True
        picDIL_4.AutoSize = True
        picDIL_5.AutoSize = True
        picDIL_6.AutoSize = True
        picDIL_7.AutoSize = True
        picDIL_8.AutoSize = True
        picDIL_9.AutoSize = True
        picDIL_0.BorderStyle = BorderStyle.FixedSingle
        picDIL_1.BorderStyle = BorderStyle.FixedSingle
        picDIL_2.BorderStyle = BorderStyle.FixedSingle
        picDIL_3.BorderStyle = BorderStyle.FixedSingle
        picDIL_4.BorderStyle = BorderStyle.FixedSingle
        picDIL_5.BorderStyle = BorderStyle.FixedSingle
        picDIL_6.BorderStyle = BorderStyle.FixedSingle
        picDIL_7.BorderStyle = BorderStyle.FixedSingle
        picDIL_8.BorderStyle = BorderStyle.FixedSingle
        picDIL_9.BorderStyle = BorderStyle.FixedSingle


        MnuDetector1ToolStripMenuItem.Checked = mbLastKnownDTRState
        MnuDetector2ToolStripMenuItem.Checked = Not mbLastKnownDTRState

    End Sub
#Region "Sub to set language for all items"
    Private Sub frmM01HTPSDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sString() As String
        ' Fetched outside the Try, so an exception here is not swallowed by the handler below.
        sString = mclsCR.GetStrings

        ' Any exception is caught and ignored, for example an index past the end of a short array.
        ' Captions assigned before the failure stay in place. The rest keep their designer text,
        ' and the language fields keep their German defaults.
        Try
            With mclsCR
                ' The add-on menu is hidden and emptied. The messages menu only loses its text and
                ' stays visible.
                MnuAddOnToolStripMenuItem.Visible = False
                MnuAddOnToolStripMenuItem.Text = ""
                MnuMessagesToolStripMenuItem.Text = ""

                MnuDetectorToolStripMenuItem.Text = sString(32)
                MnuDetector1ToolStripMenuItem.Text = sString(32) & " I"
                MnuDetector2ToolStripMenuItem.Text = sString(32) & " II"
                MnuHelpToolStripMenuItem1.Text = sString(223)

                lblSerialDeviceD.Text = sString(23)
                ' Index 21 is also stored in msLang_Receive further down, so the label and that
                ' field show the same word.
                lblLED_RX1.Text = sString(21) ' "Empfang"

                TabPage1.Text = sString(1)
                TabPage2.Text = sString(26)
                TabPage3.Text = sString(3)
                fraSmokelevel.Text = sString(4)
                lblAlarmLevel.Text = sString(5)
                lblAlarmPreLevel.Text = sString(6)
                lblAlarmInfoLevel.Text = sString(7)
                fraStatus.Text = sString(8)
                lblLEDPower.Text = sString(9)
                lblLEDFault.Text = sString(10)

                fraRelays.Text = sString(11)
                ' Reuses index 5 from the alarm level label. Likewise, the fault relay reuses 10
                ' and the messages reset button reuses 13.
                lblRelayAlarmMain.Text = sString(5)

                lblRelayFault.Text = sString(10)

                fraResetAlarm.Text = sString(12)
                btnResetAlarm.Text = sString(13)

                fraAirFlow.Text = sString(15)
                fraAirFlow01.Text = sString(16)
                lblGauge01_2.Text = sString(17)
                lblGauge01_1.Text = sString(19)
                lblGauge01_0.Text = sString(18)

                ' Index 62 is the highest one read here. The array must reach it for every caption
                ' in this block to be set.
                fraDetectorState01.Text = sString(62) ' "Detector state (dtr active)"

                fraMessagesStatus.Text = sString(27)
                fraMessages.Text = sString(2)
                lblMesseagesSaved.Text = sString(28)
                btnMessagesReset.Text = sString(13)

                fraMessagesLegend.Text = sString(29)
                lblErrActLegend.Text = sString(30)
                lblErrSavLegend.Text = sString(31)

                fraDetector.Text = sString(32)
                lblSensitivityD.Text = sString(33)
                lblAlarmDelayD.Text = sString(34)
                lblAirflowThresholdD.Text = sString(35)
                lblFaultDelayD.Text = sString(36)
                lblFaultLatchD.Text = sString(37)
                lblLogicSensD.Text = sString(38)
                lblAirflowInit.Text = sString(39)
                lblDiagnosticLED.Text = sString(40)
                lblConnector.Text = sString(41)

                lblSoftwareD.Text = sString(24)

                lblStatusAirflowTooLarge.Text = sString(46)
                lblStatusAirflowTooSmall.Text = sString(47)

                lblErrDetectorFault.Text = sString(48)
                lblErrProgramFault.Text = sString(49)
                lblErrDetectorDusty.Text = sString(50)
                lblErrAirPressure.Text = sString(51)
                lblErrAirflowLimit.Text = sString(52)

                ' Only these six language fields are refreshed from the array. Their German
                ' defaults serve only when Load fails before reaching them.
                msLang_Receive = sString(21) 'Empfang
                msLang_ReceiveInvalid = sString(22) 'Empfangsdaten ungültig

                'Small; Medium; Large; VeryLarge
                msLang_Small = sString(42)
                ' Indexes 42 to 45 map in order to small, medium, large and very large.
                msLang_Medium = sString(43)
                msLang_Large = sString(44)
                msLang_VeryLarge = sString(45)

            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region



End Class
