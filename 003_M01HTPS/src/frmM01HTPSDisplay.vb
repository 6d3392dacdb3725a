' Declares one part of a Windows Forms form: the public events it offers to subscribers, private
' text constants, autosave and diagnostic-data state fields, and the designer-created controls.
' Because the class is Partial, these declarations merge with every other declaration of
' frmM01HTPSDisplay into one type, so the fields and events here are visible to all its parts. The
' DesignerGenerated attribute marks the class as maintained by the Windows Form Designer. All
' controls are declared WithEvents, so handlers bound with Handles clauses follow whatever
' instance the field currently holds.
Imports CommonRes.clsCommonRes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '   CODE information
    '   Form:                   frmM01HTPSDisplay
    '   Content:                Common events, etc.
    '********************************************************************************************************



#Region "Events from M01HTPSFunctions"

    ''' <summary>
    ''' Each event is typed by a separately declared delegate, so every subscriber must match that
    ''' delegate's signature; RaiseEvent on an event with no subscribers does nothing, so raising
    ''' these is harmless when nothing is attached.
    ''' </summary>
    Public Event evClose As evCloseEventHandler

    Public Event evLoadFile As evLoadFileEventHandler

    Public Event evCOMPort As evCOMPortEventHandler

    Public Event evMakeDataTX As evMakeDataTXEventHandler

    Public Event evLanguage As evLanguageEventHandler

    Public Event evSetTemperature As evSetTemperatureEventHandler

    Public Event evSetUnit As evSetUnitEventHandler

    Public Event evSetDTRState As evSetDTRStateEventHandler

    Public Event evShowRtxReport As evShowRtxReportEventHandler

    Public Event evSaveDiag3File As evSaveDiag3FileEventHandler

    Public Event evShowInfo As evShowInfoEventHandler

    Public Event evShowHelp As evShowHelpEventHandler

    Public Event evShowLogger As evShowLoggerEventHandler

    ''' <summary>
    ''' Of the events in this region, only evLogData carries a name about logging data rather than a
    ''' user or window action.
    ''' </summary>
    Public Event evLogData As evLogDataEventHandler
#End Region


#Region "Private properties"
    'Pointer

    'Common resources

    'Private constants
    'Texts and signs
    Private Const F_BOLD As String = "F_BOLD"
    ''' <summary>
    ''' The F_ constants hold their own names as text, so each is a distinct marker string rather
    ''' than a font setting.
    ''' </summary>
    Private Const F_UNLI As String = "F_UNLI"
    Private Const F_ITAL As String = "F_ITAL"
    Private Const F_CENT As String = "F_CENT"
    ''' <summary>
    ''' BLK, TAB and EMP give names to a single space, a tab character and the zero-length string so
    ''' text-building code can use them.
    ''' </summary>
    Private Const BLK As String = " "
    Private Const TAB As String = vbTab
    ''' <summary>
    ''' A fixed run of dashes used as a horizontal rule in text; its length is fixed, so it does not
    ''' adapt to the available width.
    ''' </summary>
    Private Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    Private Const EMP As String = ""
    ''' <summary>
    ''' ON_ and OFF are one-character flags; the trailing underscore is needed because On is a
    ''' reserved keyword in Visual Basic.
    ''' </summary>
    Private Const ON_ As String = "X"
    Private Const OFF As String = "-"
    ''' <summary>
    ''' Holds the text "Label", usable to match or build control names that start with that word.
    ''' </summary>
    Private Const LABELPREFIX As String = "Label"
    ' Autosave interval
    Private Const AUTOSAVEINTERVAL As Integer = 30

    'Private global variables
    Private mbLoggerWindowsIsOpen As Boolean
  
    ''' <summary>
    ''' As an Integer field it starts at 0 for every new form instance; AUTOSAVEINTERVAL above holds
    ''' the value 30.
    ''' </summary>
    Private miAutosaveCounter As Integer


    'Text languages

    'For report


    'Data
    Private mDiagDataSet As DataSet
    ''' <summary>
    ''' Both mDiagDataSet and mDiagFileName start as Nothing until assigned, so code reading them
    ''' must allow for that.
    ''' </summary>
    Private mDiagFileName As String

    ''' <summary>
    ''' These Byte fields accept only 0 to 255 and start at 0; assigning a larger value raises an
    ''' overflow error.
    ''' </summary>
    Private mDiagLanguageId As Byte
    Private mDiagTemperature As Byte
    Private mDiagUnits As Byte

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblGraph01_8 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_7 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_6 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_5 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_3 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_2 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_1 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_0 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each graph pairs a PictureBox with numbered lblGraph labels, lblGraph01_ for this one and
    ''' lblGraph02_ for picGraph02.
    ''' </summary>
    Friend WithEvents picGraph01 As System.Windows.Forms.PictureBox
    Friend WithEvents fraDetectorState01 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike the surrounding frames, fraGraph02 is a Panel, so it has no caption text.
    ''' </summary>
    Friend WithEvents fraGraph02 As System.Windows.Forms.Panel
    Friend WithEvents lblGraph02_4 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_10 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_9 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_8 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_7 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_6 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_5 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_3 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_2 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_1 As System.Windows.Forms.Label
    Friend WithEvents lblGraph02_0 As System.Windows.Forms.Label
    Friend WithEvents picGraph02 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDetectorState01 As System.Windows.Forms.Label
    Friend WithEvents fraStatus As System.Windows.Forms.GroupBox
    Friend WithEvents lblLEDFault As System.Windows.Forms.Label
    Friend WithEvents lblLEDPower As System.Windows.Forms.Label
    Friend WithEvents picFault As System.Windows.Forms.PictureBox
    Friend WithEvents picPower As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDPower As System.Windows.Forms.PictureBox
    Friend WithEvents picLEDFault As System.Windows.Forms.PictureBox
    Friend WithEvents fraRelays As System.Windows.Forms.GroupBox
    Friend WithEvents lblRelayAlarmMain As System.Windows.Forms.Label
    Friend WithEvents lblRelayFault As System.Windows.Forms.Label
    Friend WithEvents fraAirFlow As System.Windows.Forms.GroupBox
    Friend WithEvents lblTemperature As System.Windows.Forms.Label
    Friend WithEvents fraResetAlarm As System.Windows.Forms.GroupBox
    Friend WithEvents btnResetAlarm As System.Windows.Forms.Button
    Friend WithEvents lblSerialDeviceD As System.Windows.Forms.Label
    Friend WithEvents lblSerialDevice As System.Windows.Forms.Label
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers for tmrLED_RX and tmrBlink can
    ''' update controls without invoking across threads.
    ''' </summary>
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents tmrBlink As System.Windows.Forms.Timer
    Friend WithEvents fraMessagesReset As System.Windows.Forms.GroupBox
    Friend WithEvents btnMessagesReset As System.Windows.Forms.Button
    Friend WithEvents fraMessagesLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblErrSavLegend As System.Windows.Forms.Label
    Friend WithEvents picErrSavLegend As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrActLegend As System.Windows.Forms.Label
    Friend WithEvents picErrActLegend As System.Windows.Forms.PictureBox
    Friend WithEvents fraMessages As System.Windows.Forms.GroupBox
    Friend WithEvents lblErrDetectorDusty As System.Windows.Forms.Label
    Friend WithEvents lblErrAirPressure As System.Windows.Forms.Label
    Friend WithEvents picErrDetectorDusty As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrProgramFault As System.Windows.Forms.Label
    Friend WithEvents picErrAirPressure As System.Windows.Forms.PictureBox
    Friend WithEvents picErrProgramFault As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrDetectorFault As System.Windows.Forms.Label
    Friend WithEvents picErrDetectorFault As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrAirflowLimit As System.Windows.Forms.Label
    ''' <summary>
    ''' These menu items and picHelpMnu are WithEvents like the other controls, so menu clicks reach
    ''' any Handles-bound methods.
    ''' </summary>
    Friend WithEvents MnuLoggerShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picHelpMnu As System.Windows.Forms.PictureBox
End Class
