' Declares the events the display form raises to whatever object handles them: closing, file
' loading, COM port choice, outgoing data, language, temperature and unit settings, reports, Diag
' 3 saving, info, help, the logger and logged data. It also holds the form's private state: text
' layout tags, text pieces, autosave counting, layout sizes and positions, and Diag 2 settings.
Imports CommonRes

Partial Public Class frmM06HTTSDisplay

#Region "Public Events"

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
    Public Event evShowLogger As evShowLoggerEventHandler
    Public Event evLogData As evLogDataEventHandler

#End Region

#Region "Private Module Variables"
    ''' <summary>
    ''' A Boolean starts as False, so the logger window counts as closed until this flag is set.
    ''' </summary>
    Private mbLoggerWindowsIsOpen As Boolean

    'Constants
    Private Const F_BOLD As String = "F_BOLD"        'Text layout for a new paragraph
    Private Const F_UNLI As String = "F_UNLI"        'Text layout for a new paragraph
    Private Const F_ITAL As String = "F_ITAL"        'Text layout for a new paragraph
    Private Const F_CENT As String = "F_CENT"        'Text layout for a new paragraph

    Private Const BLK As String = " "
    ''' <summary>
    ''' Chr(9) is the horizontal tab character, usable as a column separator in built text.
    ''' </summary>
    Private Const TAB As String = Chr(9)

    Private Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    Private Const EMP As String = ""
    ''' <summary>
    ''' ON_ and OFF are both one character long ("X" for set, "-" for cleared), so flag columns keep
    ''' an equal width.
    ''' </summary>
    Private Const ON_ As String = "X"
    Private Const OFF As String = "-"

    Private Const LABELPREFIX As String = "Label"     'to sort out not needed labels

    Private Const AUTOSAVEINTERVAL As Integer = 30

    Private miAutosaveCounter As Integer

    ''' <summary>
    ''' Integer copies of the heights and Top coordinates of the relay, reset-alarm and temperature
    ''' frames and of their labels and button.
    ''' </summary>
    Private miFraRelays01Height As Integer
    Private miFraRelays01Top As Integer
    Private miLblRelayAlarmMain01Top As Integer
    Private miLblRelayAlarmPre01Top As Integer
    Private miLblRelayFault01Top As Integer
    Private miFraResetAlarm01Height As Integer
    Private miFraResetAlarm01Top As Integer
    Private miBtnResetAlarm01Top As Integer
    Private miFraTemperature01Height As Integer
    Private miFraTemperature01Top As Integer
    Private miLblTemperature01Top As Integer

#End Region

#Region "Diag 2 Private Module Variables"
    'Preparation for Diag 2 file format
    Private mDiagDataSet As DataSet

    Private mDiagFileName As String

    ''' <summary>
    ''' These are Byte fields, so each Diag 2 setting holds a value from 0 to 255.
    ''' </summary>
    Private mDiagLanguageId As Byte
    Private mDiagTemperature As Byte
    Private mDiagUnits As Byte

#End Region

End Class
