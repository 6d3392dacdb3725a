' Holds the shared declarations of a Windows Forms window that shows device errors, relay
' settings, units and detection patterns, and that reads from a serial port. Default setting
' values, an EN54 limit, text tokens for printed output and result codes are kept as constants.
' Eight relay checkbox arrays cover four relays on each of two relay modules. The controls are
' declared WithEvents, so handlers anywhere in the class can bind to them with Handles clauses.
Imports System.IO.Ports
Imports System.Threading
Imports CommonRes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTMuS

    Inherits System.Windows.Forms.Form

#Region "Module wide declarations"
    Const DISPLAY_VERSION As String = "V1.00.00"

    'Default value for settings
    Const STD_ANALYSIS_LEVEL As Integer = 20
    ''' <summary>
    ''' The default equals EN54_AIRFLOW_THRESHOLD_MAX (both 20), so the standard setting sits
    ''' exactly at the EN54 upper limit, not below it.
    ''' </summary>
    Const STD_AIRFLOW_THRESHOLD As Integer = 20                                 'Set default threshold to 20 % 
    Const STD_AIRFLOW_TOLERANCE As Integer = 3                                  'Used to compare airflow value to logic 1/0 +-n (not implemented yet, we use only one threshold level)
    ''' <summary>
    ''' The fault delay is split into minutes and seconds; combined it is 1 * 60 + 40 = 100 seconds,
    ''' so both constants must change together to alter the default.
    ''' </summary>
    Const STD_FAULT_DELAY_MINUTES As Integer = 1                                'Fault delay = 1min 40sec 
    Const STD_FAULT_DELAY_SECONDS As Integer = 40                               'Fault delay = 1min 40sec
    Const STD_GEODETIC_HEIGHT As Integer = 0

    'EN54 Limits
    Const EN54_AIRFLOW_THRESHOLD_MAX As Integer = 20                        'Maximum allowed value = 20%

    'Minimum value for sensitivity by EN54
    ''' <summary>
    ''' Same comma format as the metric minimum. 0,005 is a third of 0,015, so a unit switch must
    ''' also switch which minimum is applied.
    ''' </summary>
    Const EN54_ADJ_SENSITIVITY_MIN_IMPERIAL As String = "0,005"

    'Script elements
    Const F_BOLD As String = "F_BOLD"
    ''' <summary>
    ''' Each formatting token's value is its own name, so the text of the token also names the style
    ''' it selects.
    ''' </summary>
    Const F_UNLI As String = "F_UNLI"
    Const F_ITAL As String = "F_ITAL"
    Const F_CENT As String = "F_CENT"
    Const BLK As String = " "                                                   '<Blank>
    Const TAB As String = vbTab                                                 '<Tabulator>
    ''' <summary>
    ''' A fixed run of hyphens used as a separator line in printed output; its length sets how wide
    ''' that separator prints.
    ''' </summary>
    Const LIN As String = "----------------------------------------------------------------------------------------------------------------------------------------"
    Const EMP As String = ""                                                    '<empty string would crash the printing>
    ''' <summary>
    ''' The trailing underscore is needed because On is a reserved word in Visual Basic. "X" and "-"
    ''' are one-character marks for an on or off state.
    ''' </summary>
    Const ON_ As String = "X"
    Const OFF As String = "-"

    'Return values of the ShowCommand functions
    Const gERR_NO As Integer = 0
    ''' <summary>
    ''' Zero means no error and the negative value marks failure, so a result can be checked by sign
    ''' or against these constants.
    ''' </summary>
    Const gERR_OW_ERR As Integer = -1

    'Global objects
    'Global modul variables
    Private mbytCmdReceived As Byte
    Private mbytCmdNext As Byte
    Private mbytCmdUser As Byte

    Private miAutosaveCounter As Integer
    Private msDetectorModuleLabel As String
    Private msAirflowModuleLabel As String
    Private msUnknownModuleLabel As String

    'Serial Numbers

    ''---Relay events res, msg des relays attention relay1 = Relay on relay module unit 
    Private Const mRM_NUMBER_OF_EVENTS As Integer = 4

    'Relay events res, msg des relays for all 8 relay on 2 modules
    Private maRM1_EventsRelay1() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These arrays are declared without bounds, so each stays Nothing until it is assigned;
    ''' indexing one before that throws a NullReferenceException.
    ''' </summary>
    Private maRM1_EventsRelay2() As System.Windows.Forms.CheckBox
    Private maRM1_EventsRelay3() As System.Windows.Forms.CheckBox
    Private maRM1_EventsRelay4() As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The second module has the same four arrays as the first, making eight in all, one for each
    ''' relay across the two modules.
    ''' </summary>
    Private maRM2_EventsRelay1() As System.Windows.Forms.CheckBox
    Private maRM2_EventsRelay2() As System.Windows.Forms.CheckBox
    Private maRM2_EventsRelay3() As System.Windows.Forms.CheckBox
    Private maRM2_EventsRelay4() As System.Windows.Forms.CheckBox

    'Language ID
    Dim maText() As String
    ''' <summary>
    ''' Unlike the Private fields around it, this is Friend, so other code in the same assembly can
    ''' read or change the selected language.
    ''' </summary>
    Friend giLanguageID As Integer

#End Region

#Region "Serial Numbers"
    'All Serial numbers
    Private mSerialNumberChoosen As UInt32
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches its Handles-bound handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblErrAirflow08 As System.Windows.Forms.Label
    Friend WithEvents picErrAirflow09 As System.Windows.Forms.PictureBox
    Friend WithEvents lblErrAirflow09 As System.Windows.Forms.Label
    Friend WithEvents MnuErrorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuErrorsDetectorModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuErrorsAirflowModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuErrorsMainboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' The metric and imperial items select the unit system. The imperial sensitivity minimum above
    ''' shows that a unit switch also changes which minimum applies.
    ''' </summary>
    Friend WithEvents MnuUnitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMetricToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuImperialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkRelay1_4Normally As System.Windows.Forms.CheckBox
    Friend WithEvents chkRelay1_3Normally As System.Windows.Forms.CheckBox
    Friend WithEvents chkRelay1_2Normally As System.Windows.Forms.CheckBox
    Friend WithEvents chkRelay1_1Normally As System.Windows.Forms.CheckBox
    Friend WithEvents lblRelay1_Normally As System.Windows.Forms.Label
    ''' <summary>
    ''' This group box holds the controls for the second relay module, in the same order as the
    ''' module 1 relays.
    ''' </summary>
    Friend WithEvents fraRelaysModule2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRelay2_Active As System.Windows.Forms.Label
    Friend WithEvents picRelay2_4Active As System.Windows.Forms.PictureBox
    Friend WithEvents picRelay2_1Active As System.Windows.Forms.PictureBox
    Friend WithEvents picRelay2_3Active As System.Windows.Forms.PictureBox
    Friend WithEvents picRelay2_2Active As System.Windows.Forms.PictureBox
    Friend WithEvents lblRelay2_4 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_3 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_2 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_1 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_Legend As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_Event04 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_Event03 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_Event02 As System.Windows.Forms.Label
    Friend WithEvents lblRelay2_Event01 As System.Windows.Forms.Label
    ''' <summary>
    ''' There are four event combo boxes, matching mRM_NUMBER_OF_EVENTS = 4, so adding an event
    ''' means changing both the constant and these controls.
    ''' </summary>
    Friend WithEvents cboRelay1_Event04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboRelay1_Event03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboRelay1_Event02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboRelay1_Event01 As System.Windows.Forms.ComboBox
    Friend WithEvents fraPatternRelayModule As System.Windows.Forms.Panel
    Friend WithEvents lblPatternRelayModulD As System.Windows.Forms.Label
    Friend WithEvents chkPatternRelayModul As System.Windows.Forms.CheckBox
    Friend WithEvents chkPatternRelayModulUser As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each pattern panel repeats one layout: a label whose name ends in D, a plain checkbox and a
    ''' matching checkbox whose name ends in User.
    ''' </summary>
    Friend WithEvents fraPatternDetection As System.Windows.Forms.Panel
    Friend WithEvents lblPatternDetectionD As System.Windows.Forms.Label
    Friend WithEvents chkPatternDetection As System.Windows.Forms.CheckBox
    Friend WithEvents chkPatternDetectionUser As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A label and picture box form a pair here, as they do for the numbered airflow error
    ''' indicators above.
    ''' </summary>
    Friend WithEvents lblPatternDetectionOff As System.Windows.Forms.Label
    Friend WithEvents picPatternDetectionOff As System.Windows.Forms.PictureBox
    Friend WithEvents fraPatternDetectionPerm As System.Windows.Forms.Panel
    Friend WithEvents lblPatternDetectionPermD As System.Windows.Forms.Label
    Friend WithEvents chkPatternDetectionPerm As System.Windows.Forms.CheckBox
    Friend WithEvents chkPatternDetectionPermUser As System.Windows.Forms.CheckBox
    Friend WithEvents btnExpand As System.Windows.Forms.Button

End Class
