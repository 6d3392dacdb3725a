' Declares the state of a Windows Forms display window as a partial class: the events it raises to
' its subscribers, fixed input limits and default values for device settings, formatting tokens
' for text reports, file dialog filters, and per-instance fields for scaling, autosave counting
' and the loaded diagnostic data. No methods are declared here. The constants are compile-time
' values, and the private fields start at their type defaults until code of the class assigns
' them.
Imports System.Resources
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM07HTMSDisplay
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picTitanusDevice As System.Windows.Forms.PictureBox
    Friend WithEvents picTitanusDeviceLearn As System.Windows.Forms.PictureBox
    Friend WithEvents MnuHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picHelpMnu As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Each event takes its signature from its named delegate type. Subscribers attach handlers to
    ''' a particular form instance, not to the class.
    ''' </summary>
    Public Event evClose As evCloseEventHandler
    Public Event evLoadFile As evLoadFileEventHandler
    Public Event evCOMPort As evCOMPortEventHandler
    Public Event evMakeDataTX As evMakeDataTXEventHandler
    Public Event evLanguage As evLanguageEventHandler
    Public Event evSetTemperature As evSetTemperatureEventHandler
    Public Event evSetUnit As evSetUnitEventHandler
    Public Event evShowRtxReport As evShowRtxReportEventHandler
    Public Event evSaveDiag3File As evSaveDiag3FileEventHandler
    Public Event evShowInfo As evShowInfoEventHandler
    Public Event evShowHelp As evShowHelpEventHandler

    Private Const AUTOSAVEINTERVAL As Integer = 30 'Sekunden
    Private maText() As String
    Private udtLocLearnModeLED, udtLocLearnActivLED As udtLED

    Private Const LABELPREFIX As String = "Label"
    ''' <summary>
    ''' These are Min/Max bounds for suck time, blow time, transport time difference and number of
    ''' holes. The upper limit of 32766 is one below Short.MaxValue (32767).
    ''' </summary>
    Private Const mlngSUCK_TIME_MIN As Long = 0
    Private Const mlngSUCK_TIME_MAX As Long = 32766
    Private Const mlngBLOW_TIME_MIN As Long = 10
    Private Const mlngBLOW_TIME_MAX As Long = 255
    Private Const mintTRANSPORT_TIME_DIFF_MIN As Integer = 2
    Private Const mintTRANSPORT_TIME_DIFF_MAX As Integer = 32766
    Private Const mintNUM_OF_HOLES_MIN As Integer = 2
    Private Const mintNUM_OF_HOLES_MAX As Integer = 5
    Private Const mintPRE_SEL_TIME_MIN As Integer = 60
    Private Const mintPRE_SEL_TIME_SEC As Integer = 10

    'Definitions for Default Settings
    Private Const STD_ALARM_DELAY As Integer = 10
    Private Const STD_AIRFLOW_THRESHOLD As Integer = 17
    Private Const STD_AIRFLOW_TOLERANCE As Integer = 0
    ''' <summary>
    ''' The minutes and seconds fields together give a default fault delay of 1 min 40 s, which is
    ''' 100 seconds in total.
    ''' </summary>
    Private Const STD_FAULT_DELAY_MINUTES As Integer = 1
    Private Const STD_FAULT_DELAY_SECONDS As Integer = 40
    Private Const STD_PRE_ALARM_THRESHOLD As Integer = 60

    Private Const STD_ALTITUDE As Integer = 0
    Private Const STD_AIR_PRESSURE As Integer = 1013
    Private Const STD_FAN_VOLTAGE As Integer = 9000

    'Definitions for Range Checking
    Private Const mlngPRE_ALARM_TRESHOLD_MIN As Integer = 10
    ''' <summary>
    ''' The pre-alarm default of 60 (STD_PRE_ALARM_THRESHOLD) falls inside this 10 to 80 range.
    ''' </summary>
    Private Const mlngPRE_ALARM_TRESHOLD_MAX As Integer = 80

    ''' <summary>
    ''' The altitude default of 0 equals this minimum. The air pressure default of 1013 lies inside
    ''' 700 to 1400.
    ''' </summary>
    Private Const mlngALTITUDE_MIN As Integer = 0
    Private Const mlngALTITUDE_MAX As Integer = 9000
    Private Const mlngAIR_PRESSURE_MIN As Integer = 700
    Private Const mlngAIR_PRESSURE_MAX As Integer = 1400

    ''' <summary>
    ''' Each F_ token's value is the same text as its name, so matching a token only needs an exact
    ''' string comparison.
    ''' </summary>
    Private Const F_BOLD As String = "F_BOLD"
    Private Const F_UNLI As String = "F_UNLI"
    Private Const F_ITAL As String = "F_ITAL"
    Private Const F_CENT As String = "F_CENT"       'Zentriert = Centered
    Private Const BLK As String = " "               'Blank
    Private Const TAB As String = Chr(9)            'Tab
    Private Const LIN As String = _
        "----------------------------------------------------------------------------------------------------------------------------------------"
    Private Const EMP As String = ""                 'Empty
    ''' <summary>
    ''' ON_ and OFF write a boolean state as "X" or "-" in text output.
    ''' </summary>
    Private Const ON_ As String = "X"
    Private Const OFF As String = "-"

    Private Const DEFAULTFILENAME As String = "MicroSens" 'MicroSens Default File Name
    Friend Const XML_KEYWORD As String = "DIAG4" 'Xml Schlüsselwort
    ''' <summary>
    ''' This is a relative path with a backslash separator. It must be combined with a base
    ''' directory to give a full folder location.
    ''' </summary>
    Private Const USER_DIRECTORY_AUTOSAVE As String = "DIAG4\AutoSave"

    ''' <summary>
    ''' The load filter's first entry matches both .di3 and .di4 in one choice. The save filter
    ''' offers only .di4, which matches FILE_EXTENSION.
    ''' </summary>
    Private Const FILE_FILTER_LOAD As String = "*.di3 *.di4|*.di3;*.di4|*.*|*.*"
    Friend Const FILE_FILTER_SAVE As String = "*.di4|*.di4|*.*|*.*"
    Friend Const FILE_EXTENSION As String = ".di4" 'Dateierweiterung

    Friend gsDiag4UserDirAutoSave As String

    'Variablen für die Übersetzungstexte, welche aus dem Langue-File geholt werden: frmM07HTMSDisplay.Startup.vb
    Private mbytCmdReceived As Byte
    Private mbytCmdNext As Byte
    Private mbytCmdUser As Byte

    ''' <summary>
    ''' Horizontal and vertical scale factors are stored separately, so the two axes can be scaled
    ''' by different amounts.
    ''' </summary>
    Private mfScaleX As Single
    Private mfScaleY As Single

    Private miAutosaveCounter As Integer

#Region "Localization Progress Bar Variables"
    Private mblnLocalizationProgressWasAborted As Boolean

    ''' <summary>
    ''' A Short easily holds the hole count, which is bounded to 2 through 5 by mintNUM_OF_HOLES_MIN
    ''' and mintNUM_OF_HOLES_MAX.
    ''' </summary>
    Private mintNumberOfHoles As Short

    Private miPreSelectionTimeMin As Integer
    Private miPreSelectionTimeSec As Integer
#End Region

    Private miAirflowState As Integer
    Private miAirflowPercent As Integer

#Region "Properties"

    ''' <summary>
    ''' These back the form's diagnostic data: the DataSet, its file name, and byte-sized codes for
    ''' language, temperature and units. The serial number is an unsigned 32-bit value, so it ranges
    ''' from 0 to 4294967295.
    ''' </summary>
    Private mDiagDataSet As DataSet
    Private mDiagFileName As String
    Private mDiagLanguageId As Byte
    Private mDiagTemperature As Byte
    Private mDiagUnits As Byte
    Private mSerialNumberChoosen As UInt32

#End Region
End Class
