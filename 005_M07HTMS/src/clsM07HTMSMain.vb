''' <summary>
''' Wraps the M07 display form and gives the host one object to drive it. Show, hide, close,
''' parameter and telegram calls pass straight through to the form. Each form event is raised again
''' from this class with Me as sender. Events that carry data first copy their arguments into one
''' shared clsCommonEventArgs field. Unlike the M06 wrapper, it has no logger or log data events.
''' </summary>
Public Class clsM07HTMSMain
    ''' <summary>
    ''' This form is created with the wrapper, and the Handles clauses below bind to this instance,
    ''' so the host receives the form's events only through this class.
    ''' </summary>
    Private WithEvents mDisplay As New frmM07HTMSDisplay()
    ''' <summary>
    ''' A single object is reused by all forwarding handlers and is never cleared. A receiver
    ''' therefore sees values left over from earlier events in any field the current event does not
    ''' set, and a kept reference changes on the next event.
    ''' </summary>
    Private mMyEventArgs As New clsCommonEventArgs

    Public Sub New()

    End Sub

    Public Event evClose(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event evLoadFile(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event evCOMPort(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event evMakeDataTX(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evLanguage(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evSetTemperature(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evSetUnit(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evShowRtxReport(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evSaveDiag3File(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evShowInfo(ByVal sender As Object, ByVal e As clsCommonEventArgs)
    Public Event evShowHelp(ByVal sender As Object, ByVal e As clsCommonEventArgs)

    Public Sub DisplayShow()
        mDisplay.Show()
        mDisplay.BringToFront()
    End Sub


    Public Sub DisplayHide()
        mDisplay.Hide()
    End Sub

    Public Sub DisplayClose()
        mDisplay.Close()
    End Sub

    Public Sub ParamIn(ByVal objParamDataSet As System.Data.DataSet)
        mDisplay.ParamIn(objParamDataSet)
    End Sub

    Public Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)
        mDisplay.DataIn(aData, asParam, bAllowTX)
    End Sub

    Private Sub mDisplay_evClose() Handles mDisplay.evClose
        RaiseEvent evClose(Me, EventArgs.Empty)
    End Sub

    Private Sub mDisplay_evCOMPort() Handles mDisplay.evCOMPort
        RaiseEvent evCOMPort(Me, EventArgs.Empty)
    End Sub

    Private Sub mDisplay_evLanguage(ByVal abytUnsupportedLanguages() As Byte) Handles mDisplay.evLanguage
        mMyEventArgs.ByteArray = abytUnsupportedLanguages
        RaiseEvent evLanguage(Me, mMyEventArgs)
    End Sub

    Private Sub mDisplay_evLoadFile() Handles mDisplay.evLoadFile
        RaiseEvent evLoadFile(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Here BooleanValue carries the CRC request, while in evSaveDiag3File the same field means
    ''' whether a save dialog is shown.
    ''' </summary>
    Private Sub mDisplay_evMakeDataTX(ByVal abytData() As Byte, ByVal blnCreateCRC As Boolean) Handles mDisplay.evMakeDataTX
        mMyEventArgs.ByteArray = abytData
        mMyEventArgs.BooleanValue = blnCreateCRC
        RaiseEvent evMakeDataTX(Me, mMyEventArgs)
    End Sub

    ''' <summary>
    ''' The byte array, preset file name and dialog flag go into ByteArray, StringValue and
    ''' BooleanValue, overwriting whatever an earlier event left there.
    ''' </summary>
    Private Sub mDisplay_evSaveDiag3File(ByVal abytData() As Byte, ByVal sPresetFileName As String, ByVal bShowDialog As Boolean) Handles mDisplay.evSaveDiag3File
        mMyEventArgs.ByteArray = abytData
        mMyEventArgs.StringValue = sPresetFileName
        mMyEventArgs.BooleanValue = bShowDialog
        RaiseEvent evSaveDiag3File(Me, mMyEventArgs)
    End Sub

    Private Sub mDisplay_evSetTemperature(ByVal bytTemperature As Byte) Handles mDisplay.evSetTemperature
        mMyEventArgs.ByteValue = bytTemperature
        RaiseEvent evSetTemperature(Me, mMyEventArgs)
    End Sub

    Private Sub mDisplay_evSetUnit(ByVal iUnit As Integer) Handles mDisplay.evSetUnit
        ' IntegerValue means the unit here and the device number for help. Its meaning depends on
        ' which event was raised.
        mMyEventArgs.IntegerValue = iUnit
        RaiseEvent evSetUnit(Me, mMyEventArgs)
    End Sub

    ''' <summary>
    ''' The device number and language ID use IntegerValue and IntegerValue2, and the keyword uses
    ''' StringValue, which an evShowInfo also fills with the display name.
    ''' </summary>
    Private Sub mDisplay_evShowHelp(ByVal iDeviceNumber As Integer, ByVal iLanguageID As Integer, ByVal sKeyword As String) Handles mDisplay.evShowHelp
        mMyEventArgs.IntegerValue = iDeviceNumber
        mMyEventArgs.IntegerValue2 = iLanguageID
        mMyEventArgs.StringValue = sKeyword
        RaiseEvent evShowHelp(Me, mMyEventArgs)
    End Sub

    Private Sub mDisplay_evShowInfo(ByVal sDisplayName As String, ByVal sDisplayVersion As String) Handles mDisplay.evShowInfo
        mMyEventArgs.StringValue = sDisplayName
        mMyEventArgs.StringValue2 = sDisplayVersion
        RaiseEvent evShowInfo(Me, mMyEventArgs)
    End Sub

    ''' <summary>
    ''' The two-dimensional keyword array has its own field. StringArray2 is never set by this
    ''' wrapper, so it keeps whatever value it held.
    ''' </summary>
    Private Sub mDisplay_evShowRtxReport(ByVal sFormHeadline As String, ByVal sDocumentName As String, ByVal asLines() As String, ByVal asFormatKeyword(,) As String) Handles mDisplay.evShowRtxReport
        mMyEventArgs.StringValue = sFormHeadline
        mMyEventArgs.StringValue2 = sDocumentName
        mMyEventArgs.StringArray = asLines
        mMyEventArgs.StringArrayWithTwoDimensions = asFormatKeyword
        RaiseEvent evShowRtxReport(Me, mMyEventArgs)
    End Sub

End Class
