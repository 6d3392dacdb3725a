' Declares the state of a display form: the events it exposes for closing, file loading, COM port,
' transmit data, language, settings, reports and logging, plus fields for decoded data, four
' graphs, two gauges, localized texts and diagnostic-file settings. Option Strict On forbids
' implicit narrowing conversions, so every assignment to these typed fields must convert
' explicitly.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM08HTTSLSNDisplay
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Declaration"

#Region "Events"
    ''' <summary>
    ''' Each event uses its own handler delegate type, and only code inside this class can raise it.
    ''' </summary>
    Public Event evClose As evCloseEventHandler
    Public Event evLoadFile As evLoadFileEventHandler
    Public Event evCOMPort As evCOMPortEventHandler
    Public Event evMakeDataTX As evMakeDataTXEventHandler


#Region "Reports"
    Public Event evLanguage As evLanguageEventHandler

#Region "Settings"
    Public Event evSetTemperature As evSetTemperatureEventHandler
    Public Event evSetUnit As evSetUnitEventHandler
    Public Event evShowRtxReport As evShowRtxReportEventHandler
    Public Event evSaveDiag3File As evSaveDiag3FileEventHandler
    Public Event evShowInfo As evShowInfoEventHandler
    Public Event evShowHelp As evShowHelpEventHandler
#End Region

    Public Event evShowLogger As evShowLoggerEventHandler
    Public Event evLogData As evLogDataEventHandler
#End Region
#End Region

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Private mbLoggerWindowsIsOpen As Boolean

    Private mclsM08HTTSLSNData As clsM08HTTSLSNData

    Private mclsGraph01 As clsGraph
    Private mclsGraph02 As clsGraph
    Private mclsGraph03 As clsGraph
    Private mclsGraph04 As clsGraph

    ''' <summary>
    ''' The gauges share the clsGraph type with the four graphs above.
    ''' </summary>
    Private mclsGauge01 As clsGraph
    Private mclsGauge02 As clsGraph

    Private mclsCR As CommonRes.clsCommonRes

    Private Const F_BOLD As String = "F_BOLD"     ' format texts in messagebox
    Private Const F_UNLI As String = "F_UNLI"
    Private Const F_ITAL As String = "F_ITAL"
    Private Const F_CENT As String = "F_CENT"

    Private Const BLK As String = " "
    Private Const TAB As String = vbTab
    Private Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    Private Const EMP As String = ""    ' Empty
    ''' <summary>
    ''' The trailing underscore is needed because On is a Visual Basic keyword.
    ''' </summary>
    Private Const ON_ As String = "X"   ' on
    Private Const OFF As String = "-"   ' off

    Private Const LABELPREFIX As String = "Label"

    Private Const AUTOSAVEINTERVAL As Integer = 30
    ''' <summary>
    ''' These fields start at False and 0 when the form is created.
    ''' </summary>
    Private mbLastKnownDTRState As Boolean
    Private miAutosaveCounter As Integer

    Private msLoadedFileName As String

    ''' <summary>
    ''' Device number of the last decoded telegram; DataIn reruns SetHelp when it changes.
    ''' </summary>
    Private mLastDeviceNumber As Integer

    ''' <summary>
    ''' These localized strings are Nothing until assigned, so reading one too early gives no text.
    ''' </summary>
    Private msLang_On As String
    Private msLang_Off As String
    Private msLang_Receive As String
    Private msLang_ReceiveInvalid As String
    Private msLang_PrintDate As String
    Private msLang_Small As String
    Private msLang_Medium As String
    Private msLang_Large As String
    Private msLang_VeryLarge As String
    Private msLang_frmReportCommentHeadline As String
    Private msLang_Minutes As String
    Private msLang_Seconds As String
    Private msLang_States As String
    Private msLang_Settings As String
    Private msLang_ErrMessages As String

    Private msLang_Detectormodule As String

    Private msLang_FaultStored As String

    ''' <summary>
    ''' The DataSet reference stays Nothing until one is assigned.
    ''' </summary>
    Private mDiagDataSet As DataSet

    Private mDiagFileName As String
    ''' <summary>
    ''' These Byte fields can only hold values from 0 to 255.
    ''' </summary>
    Private mDiagLanguageId As Byte
    Private mDiagTemperature As Byte
    Private mDiagUnits As Byte

#End Region

End Class
