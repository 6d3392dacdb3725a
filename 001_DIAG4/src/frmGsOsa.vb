' Designer-side half of a partial Windows Forms class: it disposes the form's component container,
' declares the form's controls, a timer and a help provider, and defines private text constants.
' The controls are declared WithEvents, so handler methods elsewhere in the class can attach to
' them through Handles clauses. Because the members are Friend, other code in the same assembly
' can also reach them. The constants are compiled in, so changing any of them needs a rebuild.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Threading
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGsOsa
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal still runs if disposing the component
        ' container throws, so the window handle and child controls are never left undisposed.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The container is Nothing when the designer added no non-visual
            ' components, so the check also avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, after the owned components are released, so the base class can tear
            ' down the window and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field wires and unwires Handles-clause handlers automatically whenever a new
    ''' control instance is assigned to it.
    ''' </summary>
    Friend WithEvents picAlarm As System.Windows.Forms.PictureBox
    Friend WithEvents lblLEDPower As System.Windows.Forms.Label
    Friend WithEvents lblLEDAlarm As System.Windows.Forms.Label
    Friend WithEvents lblLEDFault As System.Windows.Forms.Label
    Friend WithEvents fraRelays As System.Windows.Forms.GroupBox
    Friend WithEvents fraSensor As System.Windows.Forms.GroupBox
    Friend WithEvents lblLEDNormalOperation As System.Windows.Forms.Label
    Friend WithEvents lblLEDInitialization As System.Windows.Forms.Label
    Friend WithEvents lblLEDCalibration As System.Windows.Forms.Label
    Friend WithEvents fraTemperature As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents fraMessages As System.Windows.Forms.GroupBox
    Friend WithEvents picErrComActO2ValueOutOfRange As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrComActO2ValueOutOfRange As System.Windows.Forms.Label
    Friend WithEvents lblErrComActTemperatureOutOfRange As System.Windows.Forms.Label
    Friend WithEvents picErrComActTemperatureOutOfRange As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrComActVoltageOutOfRange As System.Windows.Forms.Label
    Friend WithEvents picErrComActVoltageOutOfRange As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrComActWrongSwitchBorder As System.Windows.Forms.Label
    Friend WithEvents picErrComActWrongSwitchBorder As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrComActProgramFault As System.Windows.Forms.Label
    Friend WithEvents picErrComActProgramFault As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrComActO2MeasurementDefect As System.Windows.Forms.Label
    Friend WithEvents picErrComActO2MeasurementDefect As System.Windows.Forms.PictureBox
    Friend WithEvents fraMessagesLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblErrActLegend As System.Windows.Forms.Label
    Friend WithEvents picErrActLegend As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrSavLegend As System.Windows.Forms.Label
    Friend WithEvents picErrSavLegend As System.Windows.Forms.PictureBox
    Friend WithEvents btnMessagesReset As System.Windows.Forms.Button
    Friend WithEvents fraSerialNumbers As System.Windows.Forms.GroupBox
    Friend WithEvents lblSoftwareNumber As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumberSensor As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumberSensorLeg As System.Windows.Forms.Label
    Friend WithEvents lblSoftwareNumberLeg As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumberLeg As System.Windows.Forms.Label
    Friend WithEvents lblLED_RX1 As System.Windows.Forms.Label
    Friend WithEvents picLED_RX As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update the picture
    ''' boxes and labels directly without marshalling.
    ''' </summary>
    Friend WithEvents tmrLED_RX As System.Windows.Forms.Timer
    Friend WithEvents fraAlarmLevel As System.Windows.Forms.Panel
    Friend WithEvents picLEDAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents lblAlarmLevel As System.Windows.Forms.Label
    Friend WithEvents picAlarmLevelLine As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarmLevel As System.Windows.Forms.PictureBox
    Friend WithEvents MnuLoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuShowLoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuProoftestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' HelpProvider adds help properties to other controls on the form, and those values are set
    ''' per control.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblO2Range As System.Windows.Forms.Label
    Friend WithEvents lblO2RangeD As System.Windows.Forms.Label
    Friend WithEvents fraMessagesReset As System.Windows.Forms.GroupBox
    Friend WithEvents MnuHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picHelpMnu As System.Windows.Forms.PictureBox
    Friend WithEvents lblGraph01_14 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_13 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_20 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_19 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_18 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_17 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_16 As System.Windows.Forms.Label
    Friend WithEvents lblGraph01_15 As System.Windows.Forms.Label

#Region "Declarations"

    ''' <summary>
    ''' A Private Const is substituted at compile time, so the text appears only where this class
    ''' uses it and cannot be changed at run time.
    ''' </summary>
    Private Const DISPLAY_VERSION As String = "V1.00.03"

    ''' <summary>
    ''' A plain Friend Boolean with no locking, so it starts as False; any thread other than the UI
    ''' thread that reads or writes it gets no ordering guarantee.
    ''' </summary>
    Friend gblnProoftestIsOpen As Boolean

    ''' <summary>
    ''' Each marker's value equals its own name, so a marker that ends up unprocessed in output
    ''' stays readable.
    ''' </summary>
    Private Const F_BOLD As String = "F_BOLD"       ' Bold-Font
    Private Const F_UNLI As String = "F_UNLI"       ' Underline-Font
    Private Const F_ITAL As String = "F_ITAL"       ' Kursiv-Font
    Private Const F_CENT As String = "F_CENT"       ' Zentrieren
    Private Const BLK As String = " "               ' Leerzeichen
    Private Const TAB As String = vbTab             ' Tabulator
    ''' <summary>
    ''' The divider has a fixed length; text that relies on it lines up only as long as its width
    ''' matches this length.
    ''' </summary>
    Private Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' EMP holds the literal "" rather than Nothing, so string comparisons and concatenations with
    ''' it behave the same as with String.Empty.
    ''' </summary>
    Private Const EMP As String = ""                ' Empty String
    ''' <summary>
    ''' The trailing underscore is needed because On is a reserved Visual Basic keyword and cannot
    ''' be used as a plain identifier.
    ''' </summary>
    Private Const ON_ As String = "X"               ' ON-State für Checkboxen bzw. Optionsbuttons
    Private Const OFF As String = "-"               ' OFF-State für Checkboxen

#End Region

End Class
