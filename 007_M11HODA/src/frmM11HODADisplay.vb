' Declares one part of the partial form class: the designer-created controls, the public events
' the form raises for menu choices, for opening the logger and for passing acquired data to it,
' plus text constants and the fields that keep its state. Handlers attached to these events carry
' out the menu actions. The fields keep diagnostic data, file name, language, temperature and unit
' settings from one call to the next.
#Region "Imports"
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports CommonRes.Types
Imports CommonRes.Consts
Imports CommonRes.MsgBox
#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM11HODADisplay
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Designer container that tracks the form's non-visual components so they can be disposed
    ''' together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeatingUpTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents picGraph01Disabled As System.Windows.Forms.PictureBox
    Friend WithEvents fraMessagesReset As System.Windows.Forms.GroupBox
    Friend WithEvents lblO2Range As System.Windows.Forms.Label
    Friend WithEvents lblO2RangeD As System.Windows.Forms.Label
    Friend WithEvents lblO2MeasureOff As System.Windows.Forms.Label
    Friend WithEvents picO2MeasureOff As System.Windows.Forms.PictureBox
    Friend WithEvents MnuLogger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuLoggerShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picHelpMnu As System.Windows.Forms.PictureBox
#End Region

#Region "Events"

    ' Declaration of events that the form can raise
    '...for the file-menu
    Public Event evClose As evCloseEventHandler
    Public Event evLoadFile As evLoadFileEventHandler
    '...for the settings-menu
    Public Event evCOMPort As evCOMPortEventHandler
    Public Event evMakeDataTX As evMakeDataTXEventHandler
    Public Event evLanguage As evLanguageEventHandler
    Public Event evSetTemperature As evSetTemperatureEventHandler
    Public Event evSetDTRState As evSetDTRStateEventHandler
    '...for the report-menu
    Public Event evShowRtxReport As evShowRtxReportEventHandler
    Public Event evSaveDiag3File As evSaveDiag3FileEventHandler
    '...for the info-menu
    Public Event evShowInfo As evShowInfoEventHandler
    '...for the help-menu
    Public Event evShowHelp As evShowHelpEventHandler
    '...for the logger to open
    Public Event evShowLogger As evShowLoggerEventHandler
    '...send the acquired data to the logger
    Public Event evLogData As evLogDataEventHandler

#End Region

#Region "Module Level Constants"

    ''' <summary>
    ''' Each formatting marker holds its own name as its value, so a marker compares equal only to
    ''' that exact text.
    ''' </summary>
    Private Const F_BOLD As String = "F_BOLD"
    Private Const F_UNLI As String = "F_UNLI"
    Private Const F_ITAL As String = "F_ITAL"
    Private Const F_CENT As String = "F_CENT"

    ''' <summary>
    ''' BLK, TAB and LIN are fixed pieces of text. LIN is a long run of dashes used as a horizontal
    ''' separator.
    ''' </summary>
    Private Const BLK As String = " "
    Private Const TAB As String = vbTab
    Private Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    Private Const EMP As String = ""
    ''' <summary>
    ''' ON_ and OFF are one-character marks, X and -, so an on/off column keeps the same width. ON_
    ''' has a trailing underscore because On is a Visual Basic keyword.
    ''' </summary>
    Private Const ON_ As String = "X"
    Private Const OFF As String = "-"
    Private Const LABELPREFIX As String = "Label"

    Private Const AUTOSAVEINTERVAL As Integer = 30

#End Region

#Region "Module Level Variables"

    Private mbLoggerWindowsIsOpen As Boolean

    Private maCR() As String

    Private miAutosaveCounter As Integer

    ''' <summary>
    ''' Diagnostic state held per form instance: the dataset plus its file name, language id,
    ''' temperature and units. The last three are Bytes, so each can only hold 0 to 255.
    ''' </summary>
    Private mDiagDataSet As DataSet
    Private mDiagFileName As String
    Private mDiagLanguageId As Byte
    Private mDiagTemperature As Byte
    Private mDiagUnits As Byte

#End Region

End Class
