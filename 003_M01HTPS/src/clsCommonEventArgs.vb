''' <summary>
''' Carries the values of a display event from the display's Main class to the host. One file,
''' linked into every display library, so that each module's root namespace holds its own copy.
''' </summary>
Public Class clsCommonEventArgs
    Inherits EventArgs

    Public Property ByteArray As Byte()
    Public Property BooleanValue As Boolean
    Public Property ByteValue As Byte
    Public Property IntegerValue As Integer
    Public Property IntegerValue2 As Integer
    Public Property StringValue As String
    Public Property StringValue2 As String
    Public Property StringValue3 As String
    Public Property StringArray As String()
    Public Property StringArray2 As String()
    Public Property StringArrayWithTwoDimensions As String(,)
    Public Property LongValue As Long

End Class

' The events a display form raises towards its Main class.
Public Delegate Sub evCloseEventHandler()
Public Delegate Sub evLoadFileEventHandler()
Public Delegate Sub evCOMPortEventHandler()
Public Delegate Sub evShowLoggerEventHandler()
Public Delegate Sub evMakeDataTXEventHandler(ByVal abytData() As Byte, ByVal blnCreateCRC As Boolean)
Public Delegate Sub evLanguageEventHandler(ByVal abytUnsupportedLanguages() As Byte)
Public Delegate Sub evSetTemperatureEventHandler(ByVal bytTemperature As Byte)
Public Delegate Sub evSetUnitEventHandler(ByVal iUnit As Integer)
Public Delegate Sub evSetDTRStateEventHandler(ByVal bDTREnable As Boolean)
Public Delegate Sub evShowRtxReportEventHandler(ByVal sFormHeadline As String, ByVal sDocumentName As String, ByVal asLines() As String, ByVal asFormatKeyword(,) As String)
Public Delegate Sub evSaveDiag3FileEventHandler(ByVal abytData() As Byte, ByVal sPresetFileName As String, ByVal bShowDialog As Boolean)
Public Delegate Sub evShowInfoEventHandler(ByVal sDisplayName As String, ByVal sDisplayVersion As String)
Public Delegate Sub evShowHelpEventHandler(ByVal iDeviceNumber As Integer, ByVal iLanguageID As Integer, ByVal sKeyword As String)
Public Delegate Sub evLogDataEventHandler(ByVal sFilePath As String, ByVal sFileName As String, ByVal iInterval As Integer, ByVal aNames() As String, ByVal aValues() As String, ByVal sDeviceName As String, ByVal iSerialNumber As Long)
