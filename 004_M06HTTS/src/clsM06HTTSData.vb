''' <summary>
''' Turns one status telegram from a mainboard with up to two detectors into typed values for
''' display. DataDecoder is the only entry point: it keeps the raw buffer, finds where the payload
''' starts and how long each detector block is, checks the stated length, and decodes the mainboard
''' fields. It then calls DataDecoderDetectors once for each detector block. DataDecoderDetectors
''' reads DeviceNumber, which DataDecoder sets first, to pick how a block is scaled. Nearly every
''' property has a private setter, so only the decoder fills them. A failed decode returns -1 and
''' leaves any fields written before the failure in place.
''' </summary>
Public Class clsM06HTTSData

    ''' <summary>
    ''' Set by callers and never read by the decoder; it stays separate from NumberOfDetectors,
    ''' which comes from the telegram.
    ''' </summary>
    Private mNumberOfDetectorsExpected As Byte

    Friend Property NumberOfDetectorsExpected() As Byte
        Get
            Return mNumberOfDetectorsExpected
        End Get
        Set(value As Byte)
            mNumberOfDetectorsExpected = value
        End Set
    End Property

#Region "Properties Device"

    ''' <summary>
    ''' Filled from the telegram's first payload byte; it picks the detector block size and the
    ''' bargraph scaling source.
    ''' </summary>
    Private mDeviceNumber As Byte

    Friend Property DeviceNumber() As Byte
        Get
            Return mDeviceNumber
        End Get
        Set(value As Byte)
            mDeviceNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The name, type and save-name fields start as fixed placeholder text and change only when a
    ''' caller assigns them, since the decoder never writes them.
    ''' </summary>
    Private mDeviceName As String = "DeviceName"

    Friend Property DeviceName() As String
        Get
            Return mDeviceName
        End Get
        Set(value As String)
            mDeviceName = value
        End Set
    End Property

    Private mDeviceType As String = "DeviceType"

    Friend Property DeviceType() As String
        Get
            Return mDeviceType
        End Get
        Set(value As String)
            mDeviceType = value
        End Set
    End Property

    Private mDeviceSaveName As String = "SaveName"

    Friend Property DeviceSaveName() As String
        Get
            Return mDeviceSaveName
        End Get
        Set(value As String)
            mDeviceSaveName = value
        End Set
    End Property

    Private mDeviceTimeStamp As DateTime

    Friend Property DeviceTimeStamp() As DateTime
        Get
            Return mDeviceTimeStamp
        End Get
        Set(value As DateTime)
            mDeviceTimeStamp = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the reference to the last array passed to DataDecoder, even one that then failed to
    ''' decode; assigning an array does not copy it.
    ''' </summary>
    Private maDeviceData As Byte()

    Friend Property DeviceData As Byte()
        Get
            Return maDeviceData
        End Get
        Private Set(value As Byte())
            maDeviceData = value
        End Set
    End Property

#End Region

#Region "Properties Mainboard"

    ''' <summary>
    ''' The three mainboard software parts are also combined into the SoftwareMainboard text during
    ''' decoding.
    ''' </summary>
    Private mSoftwareNumberMainboard As Integer

    Friend Property SoftwareNumberMainboard() As Integer
        Get
            Return mSoftwareNumberMainboard
        End Get
        Private Set(value As Integer)
            mSoftwareNumberMainboard = value
        End Set
    End Property

    Private mSoftwareVariantMainboard As Byte

    Friend Property SoftwareVariantMainboard() As Byte
        Get
            Return mSoftwareVariantMainboard
        End Get
        Private Set(value As Byte)
            mSoftwareVariantMainboard = value
        End Set
    End Property

    Private mSoftwareVersionMainboard As Byte

    Friend Property SoftwareVersionMainboard() As Byte
        Get
            Return mSoftwareVersionMainboard
        End Get
        Private Set(value As Byte)
            mSoftwareVersionMainboard = value
        End Set
    End Property

    ''' <summary>
    ''' Formatted as number.variant.version; for example 1234, 5 and 7 give "1234.05.007".
    ''' </summary>
    Private mSoftwareMainboard As String

    Friend Property SoftwareMainboard() As String
        Get
            Return mSoftwareMainboard
        End Get
        Private Set(value As String)
            mSoftwareMainboard = value
        End Set
    End Property

    Private mNumberOfDetectors As Byte

    Friend Property NumberOfDetectors() As Byte
        Get
            Return mNumberOfDetectors
        End Get
        Private Set(value As Byte)
            mNumberOfDetectors = value
        End Set
    End Property

    ''' <summary>
    ''' A VB array declared with (1) has indices 0 and 1, so each two-slot array here holds detector
    ''' 1 at index 0 and detector 2 at index 1; any other index throws.
    ''' </summary>
    Private mSmokelevelBargraph(1) As Byte

    ''' <summary>
    ''' As the Default property, an instance can be indexed directly (obj(0)); unlike the other
    ''' indexed properties, its setter is Friend, not Private.
    ''' </summary>
    Default Friend Property SmokelevelBargraph(iIndex As Int32) As Byte
        Get
            Return mSmokelevelBargraph(iIndex)
        End Get
        Set(value As Byte)
            mSmokelevelBargraph(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties Mainboard Bus"

    Private mLEDPower As Integer

    Friend Property LEDPower() As Integer
        Get
            Return mLEDPower
        End Get
        Private Set(value As Integer)
            mLEDPower = value
        End Set
    End Property

    Private mLEDFault As Integer

    Friend Property LEDFault() As Integer
        Get
            Return mLEDFault
        End Get
        Private Set(value As Integer)
            mLEDFault = value
        End Set
    End Property

    ''' <summary>
    ''' The LED fields take the raw byte value, which the decoder summary lists as 0 off, 1
    ''' blinking, 2 on.
    ''' </summary>
    Private mLEDInfoAlarm(1) As Integer

    Friend Property LEDInfoAlarm(iIndex As Int32) As Integer
        Get
            Return mLEDInfoAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mLEDInfoAlarm(iIndex) = value
        End Set
    End Property

    Private mLEDPreAlarm(1) As Integer

    Friend Property LEDPreAlarm(iIndex As Int32) As Integer
        Get
            Return mLEDPreAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mLEDPreAlarm(iIndex) = value
        End Set
    End Property

    Private mLEDMainAlarm(1) As Integer

    Friend Property LEDMainAlarm(iIndex As Int32) As Integer
        Get
            Return mLEDMainAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mLEDMainAlarm(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Each relay entry holds 0 or 1, taken from one bit of that detector's relay byte.
    ''' </summary>
    Private mRelayMainAlarm(1) As Integer

    Friend Property RelayMainAlarm(iIndex As Int32) As Integer
        Get
            Return mRelayMainAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mRelayMainAlarm(iIndex) = value
        End Set
    End Property

    Private mRelayPreAlarm(1) As Integer

    Friend Property RelayPreAlarm(iIndex As Int32) As Integer
        Get
            Return mRelayPreAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mRelayPreAlarm(iIndex) = value
        End Set
    End Property

    Private mRelayInfoAlarm(1) As Integer

    Friend Property RelayInfoAlarm(iIndex As Int32) As Integer
        Get
            Return mRelayInfoAlarm(iIndex)
        End Get
        Private Set(value As Integer)
            mRelayInfoAlarm(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' For this relay, 1 means normal and 0 means fault, the opposite sense of the three alarm
    ''' relays.
    ''' </summary>
    Private mRelayFault(1) As Integer

    Friend Property RelayFault(iIndex As Int32) As Integer
        Get
            Return mRelayFault(iIndex)
        End Get
        Private Set(value As Integer)
            mRelayFault(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsMainboard"

    ''' <summary>
    ''' Sixteen entries (indices 0 to 15), one per bit of the 16-bit active-flags word; the Saved
    ''' and Valid arrays below use the same bit positions.
    ''' </summary>
    Private mErrorFlagsMainboard(15) As Boolean

    Friend Property ErrorFlagsMainboard(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboard(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboard(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsMainboardSaved(15) As Boolean

    Friend Property ErrorFlagsMainboardSaved(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardSaved(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardSaved(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsMainboardValid(15) As Boolean

    Friend Property ErrorFlagsMainboardValid(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardValid(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardValid(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsDetectore01"

    ''' <summary>
    ''' Eight entries, one per bit of the detector's single error byte; detector 2 has its own pair
    ''' of arrays below.
    ''' </summary>
    Private mErrorFlagsDetector01(7) As Boolean

    Friend Property ErrorFlagsDetector01(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector01(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector01(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsDetectorSaved01(7) As Boolean

    Friend Property ErrorFlagsDetectorSaved01(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved01(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved01(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsDetectore02"

    Private mErrorFlagsDetector02(7) As Boolean

    Friend Property ErrorFlagsDetector02(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector02(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector02(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsDetectorSaved02(7) As Boolean

    Friend Property ErrorFlagsDetectorSaved02(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved02(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved02(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties Detectors"

    ''' <summary>
    ''' Raw smoke counts; SmokeLevel divides them by Bargraph100Level and multiplies by Sensitivity.
    ''' </summary>
    Private mCountsSmokeLevel(1) As Integer

    Friend Property CountsSmokeLevel(iIndex As Int32) As Integer
        Get
            Return mCountsSmokeLevel(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsSmokeLevel(iIndex) = value
        End Set
    End Property

    Private mCountsSmokeLevelMeassured(1) As Integer

    Friend Property CountsSmokeLevelMeassured(iIndex As Int32) As Integer
        Get
            Return mCountsSmokeLevelMeassured(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsSmokeLevelMeassured(iIndex) = value
        End Set
    End Property

    Private mCountsAlarmLevelMain(1) As Integer

    Friend Property CountsAlarmLevelMain(iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelMain(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAlarmLevelMain(iIndex) = value
        End Set
    End Property

    Private mCountsAlarmLevelPre(1) As Integer

    Friend Property CountsAlarmLevelPre(iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelPre(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAlarmLevelPre(iIndex) = value
        End Set
    End Property

    Private mCountsAlarmLevelInfo(1) As Integer

    Friend Property CountsAlarmLevelInfo(iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelInfo(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAlarmLevelInfo(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the raw or remapped sensitivity code divided by 1000.
    ''' </summary>
    Private mSensitivity(1) As Single

    Friend Property Sensitivity(iIndex As Int32) As Single
        Get
            Return mSensitivity(iIndex)
        End Get
        Private Set(value As Single)
            mSensitivity(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Set to NaN when Bargraph100Level is zero, because the ratio is then undefined.
    ''' </summary>
    Private mSmokeLevel(1) As Single

    Friend Property SmokeLevel(iIndex As Int32) As Single
        Get
            Return mSmokeLevel(iIndex)
        End Get
        Private Set(value As Single)
            mSmokeLevel(iIndex) = value
        End Set
    End Property

    Private mCountsChamberValue(1) As Integer

    Friend Property CountsChamberValue(iIndex As Int32) As Integer
        Get
            Return mCountsChamberValue(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsChamberValue(iIndex) = value
        End Set
    End Property

    Private mCountsChamberValueCalibrated(1) As Integer

    Friend Property CountsChamberValueCalibrated(iIndex As Int32) As Integer
        Get
            Return mCountsChamberValueCalibrated(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsChamberValueCalibrated(iIndex) = value
        End Set
    End Property

    Private mCountsChamberUpperLevel(1) As Integer

    Friend Property CountsChamberUpperLevel(iIndex As Int32) As Integer
        Get
            Return mCountsChamberUpperLevel(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsChamberUpperLevel(iIndex) = value
        End Set
    End Property

    Private mCountsChamberLowerLevel(1) As Integer

    Friend Property CountsChamberLowerLevel(iIndex As Int32) As Integer
        Get
            Return mCountsChamberLowerLevel(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsChamberLowerLevel(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Percentage distance of the chamber counts from the calibrated value, toward the upper or the
    ''' lower level; NaN when that range is zero.
    ''' </summary>
    Private mChamberValueAbsolute(1) As Single

    Friend Property ChamberValueAbsolute(iIndex As Int32) As Single
        Get
            Return mChamberValueAbsolute(iIndex)
        End Get
        Private Set(value As Single)
            mChamberValueAbsolute(iIndex) = value
        End Set
    End Property

    Private mCountsAirflowValue(1) As Integer

    Friend Property CountsAirflowValue(iIndex As Int32) As Integer
        Get
            Return mCountsAirflowValue(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAirflowValue(iIndex) = value
        End Set
    End Property

    Private mCountsAirflowValueCalibrated(1) As Integer

    Friend Property CountsAirflowValueCalibrated(iIndex As Int32) As Integer
        Get
            Return mCountsAirflowValueCalibrated(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAirflowValueCalibrated(iIndex) = value
        End Set
    End Property

    Private mCountsAirflowUpperLevel(1) As Integer

    Friend Property CountsAirflowUpperLevel(iIndex As Int32) As Integer
        Get
            Return mCountsAirflowUpperLevel(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAirflowUpperLevel(iIndex) = value
        End Set
    End Property

    Private mCountsAirflowLowerLevel(1) As Integer

    Friend Property CountsAirflowLowerLevel(iIndex As Int32) As Integer
        Get
            Return mCountsAirflowLowerLevel(iIndex)
        End Get
        Private Set(value As Integer)
            mCountsAirflowLowerLevel(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Airflow counts scaled against the calibrated value and the upper or lower level; NaN when
    ''' that range is zero.
    ''' </summary>
    Private mAirflowValue(1) As Single

    Friend Property AirflowValue(iIndex As Int32) As Single
        Get
            Return mAirflowValue(iIndex)
        End Get
        Private Set(value As Single)
            mAirflowValue(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' The high byte plus the low byte over 256, minus 100.
    ''' </summary>
    Private mTemperature(1) As Single

    Friend Property Temperature(iIndex As Int32) As Single
        Get
            Return mTemperature(iIndex)
        End Get
        Private Set(value As Single)
            mTemperature(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Ten switch states per detector, taken from the low ten bits of a two-byte field; bits 10 to
    ''' 15 are dropped.
    ''' </summary>
    Private mDIL01(9) As Boolean

    Friend Property DIL01(iIndex As Int32) As Boolean
        Get
            Return mDIL01(iIndex)
        End Get
        Private Set(value As Boolean)
            mDIL01(iIndex) = value
        End Set
    End Property

    Private mDIL02(9) As Boolean

    Friend Property DIL02(iIndex As Int32) As Boolean
        Get
            Return mDIL02(iIndex)
        End Get
        Private Set(value As Boolean)
            mDIL02(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' One raw byte per detector; FaultDelay below is a 16-bit value.
    ''' </summary>
    Private mAlarmDelay(1) As Byte

    Friend Property AlarmDelay(iIndex As Int32) As Byte
        Get
            Return mAlarmDelay(iIndex)
        End Get
        Private Set(value As Byte)
            mAlarmDelay(iIndex) = value
        End Set
    End Property

    Private mFaultDelay(1) As Integer

    Friend Property FaultDelay(iIndex As Int32) As Integer
        Get
            Return mFaultDelay(iIndex)
        End Get
        Private Set(value As Integer)
            mFaultDelay(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Assembled from four block bytes with BitConverter, so the host byte order decides how they
    ''' combine.
    ''' </summary>
    Private mSerialNumberDetector(1) As UInt32

    Friend Property SerialNumberDetector(iIndex As Int32) As UInt32
        Get
            Return mSerialNumberDetector(iIndex)
        End Get
        Private Set(value As UInt32)
            mSerialNumberDetector(iIndex) = value
        End Set
    End Property

    Private mSoftwareNumberDetector(1) As Integer

    Friend Property SoftwareNumberDetector(iIndex As Int32) As Integer
        Get
            Return mSoftwareNumberDetector(iIndex)
        End Get
        Private Set(value As Integer)
            mSoftwareNumberDetector(iIndex) = value
        End Set
    End Property

    Private mSoftwareVariantDetector(1) As Byte

    Friend Property SoftwareVariantDetector(iIndex As Int32) As Byte
        Get
            Return mSoftwareVariantDetector(iIndex)
        End Get
        Private Set(value As Byte)
            mSoftwareVariantDetector(iIndex) = value
        End Set
    End Property

    Private mSoftwareVersionDetector(1) As Byte

    Friend Property SoftwareVersionDetector(iIndex As Int32) As Byte
        Get
            Return mSoftwareVersionDetector(iIndex)
        End Get
        Private Set(value As Byte)
            mSoftwareVersionDetector(iIndex) = value
        End Set
    End Property

    Private mSoftwareDetector(1) As String

    Friend Property SoftwareDetector(iIndex As Int32) As String
        Get
            Return mSoftwareDetector(iIndex)
        End Get
        Private Set(value As String)
            mSoftwareDetector(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Counts that stand for 100 % of the bargraph. Devices 12, 16 and 29 send this value; all
    ''' other devices copy the main alarm counts.
    ''' </summary>
    Private mBargraph100Level(1) As Integer

    Friend Property Bargraph100Level(iIndex As Int32) As Integer
        Get
            Return mBargraph100Level(iIndex)
        End Get
        Private Set(value As Integer)
            mBargraph100Level(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Both capability flags come from bits 0 and 1 of block byte 8; a nonzero masked value becomes
    ''' True.
    ''' </summary>
    Private mHasLogicSens(1) As Boolean

    Friend Property HasLogicSens(iIndex As Int32) As Boolean
        Get
            Return mHasLogicSens(iIndex)
        End Get
        Private Set(value As Boolean)
            mHasLogicSens(iIndex) = value
        End Set
    End Property

    Private mHasAirFlow(1) As Boolean

    Friend Property HasAirFlow(iIndex As Int32) As Boolean
        Get
            Return mHasAirFlow(iIndex)
        End Get
        Private Set(value As Boolean)
            mHasAirFlow(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' The alarm thresholds as a percentage of Bargraph100Level, or 100/66/33 when that level is
    ''' zero.
    ''' </summary>
    Private mAlarmLevelPercent_Main(1) As Double

    Friend Property AlarmLevelPercent_Main(iIndex As Int32) As Double
        Get
            Return mAlarmLevelPercent_Main(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Main(iIndex) = value
        End Set
    End Property

    Private mAlarmLevelPercent_Pre(1) As Double

    Friend Property AlarmLevelPercent_Pre(iIndex As Int32) As Double
        Get
            Return mAlarmLevelPercent_Pre(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Pre(iIndex) = value
        End Set
    End Property

    Private mAlarmLevelPercent_Info(1) As Double

    Friend Property AlarmLevelPercent_Info(iIndex As Int32) As Double
        Get
            Return mAlarmLevelPercent_Info(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Info(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsDetailed Mainboard"

    ''' <summary>
    ''' Thirty-two entries, one per bit of a 4-byte word; the mainboard has active, saved and valid
    ''' words.
    ''' </summary>
    Private mErrorFlagsMainboardDetailed(31) As Boolean

    Friend Property ErrorFlagsMainboardDetailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardDetailed(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsMainboardSavedDetailed(31) As Boolean

    Friend Property ErrorFlagsMainboardSavedDetailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardSavedDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardSavedDetailed(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsMainboardValidDetailed(31) As Boolean

    Friend Property ErrorFlagsMainboardValidDetailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardValidDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardValidDetailed(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsDetailed Detectors01"

    ''' <summary>
    ''' Detectors carry only active and saved detailed words, with no valid word.
    ''' </summary>
    Private mErrorFlagsDetector01Detailed(31) As Boolean

    Friend Property ErrorFlagsDetector01Detailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector01Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector01Detailed(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsDetectorSaved01Detailed(31) As Boolean

    Friend Property ErrorFlagsDetectorSaved01Detailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved01Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved01Detailed(iIndex) = value
        End Set
    End Property

#End Region

#Region "Properties ErrorFlagsDetailed Detectors02"

    Private mErrorFlagsDetector02Detailed(31) As Boolean

    Friend Property ErrorFlagsDetector02Detailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector02Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector02Detailed(iIndex) = value
        End Set
    End Property

    Private mErrorFlagsDetectorSaved02Detailed(31) As Boolean

    Friend Property ErrorFlagsDetectorSaved02Detailed(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved02Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved02Detailed(iIndex) = value
        End Set
    End Property

#End Region

#Region "DataDecoder"

    ''' <summary>
    ''' Decodes one stamped status telegram. Returns 0 for a valid telegram and -1 for an invalid
    ''' one (the display reads any nonzero result as "invalid").
    ''' Layout (this module's choice; multi-byte fields little-endian like the detector blocks).
    ''' p is the index of the device number: 4 in an extended frame (aData(1) = &amp;HFF, payload
    ''' length L in aData(2..3), high byte first), 2 in a short one (L = aData(1)).
    '''   p+0       device number (5, 6: L = 269; 12, 16, 29: L = 273)
    '''   p+1..p+2  mainboard software number, p+3 variant, p+4 version
    '''   p+5       number of detectors
    '''   p+6, p+7  smoke bargraph in % (0..100), detector 1, detector 2
    '''   p+8       LED power, p+9 LED fault (0 off, 1 blinking, 2 on)
    '''   p+10..12  LED main / pre / info alarm detector 1, p+13..15 the same for detector 2
    '''   p+16, p+17 relays detector 1, 2: bit 0 main alarm, 1 pre alarm, 2 info alarm (1 = active),
    '''             bit 3 fault relay (1 = normal, 0 = fault)
    '''   p+18..19  mainboard flags active, p+20..21 saved, p+22..23 valid (bit n = flag n):
    '''             0/1 detector 1/2 communication, 2 mainboard communication, 3 common error,
    '''             4 switch-off present, 5 switch-off fault, 6 switch-off LED on, 12/13 airflow
    '''             too small/too large detector 1, 14/15 the same for detector 2
    '''   p+24..27  detailed mainboard flags active, p+28..31 saved, p+32..35 valid
    '''   p+36      detector block 1 (73 bytes; 117 for devices 12, 16, 29), block 2 right after
    ''' Invalid: the blocks do not lie inside the payload, or any field cannot be read.
    ''' </summary>
    Friend Function DataDecoder(ByVal aData() As Byte) As Integer
        ' Payload offset: 4 for an extended frame, 2 for a short one.
        Dim p As Integer
        Dim iLength As Integer
        ' Size of one detector block; the second block starts this many bytes after the first.
        Dim iBlock As Integer

        Try
            ' Stored before anything is checked, so even a rejected telegram becomes the current
            ' DeviceData; a Nothing array sets it to Nothing, and the index that follows throws
            ' and returns -1.
            DeviceData = aData
            If aData(1) = &HFF Then
                p = 4
                ' Byte times Integer widens to Integer, so no overflow occurs; for example bytes 1
                ' and 13 give 269.
                iLength = aData(2) * 256 + aData(3)
            Else
                p = 2
                iLength = aData(1)
            End If
            DeviceNumber = aData(p)
            ' DataDecoderDetectors repeats this device test, and the two must match for block
            ' offsets and scaling to agree.
            If (DeviceNumber = 12) Or (DeviceNumber = 16) Or (DeviceNumber = 29) Then
                iBlock = 117
            Else
                iBlock = 73
            End If
            ' Compares against the length stated in the header, not aData.Length; device 5 needs
            ' 36+146=182 ≤ 269, device 12 needs 36+234=270 ≤ 273. A buffer shorter than it claims
            ' fails later through an index exception.
            If 36 + 2 * iBlock > iLength Then Return -1

            ' Reads two bytes starting after the device number; a too-short buffer throws here and
            ' the Catch turns it into -1.
            SoftwareNumberMainboard = BitConverter.ToUInt16(aData, p + 1)
            SoftwareVariantMainboard = aData(p + 3)
            SoftwareVersionMainboard = aData(p + 4)
            SoftwareMainboard = Format$(SoftwareNumberMainboard, "#0000") & "." & Format$(SoftwareVariantMainboard, "#00") & "." & Format$(SoftwareVersionMainboard, "#000")
            NumberOfDetectors = aData(p + 5)
            LEDPower = aData(p + 8)
            LEDFault = aData(p + 9)
            ' Detector 2's LED triple sits three bytes after detector 1's, so 3 * i steps to it.
            For i As Integer = 0 To 1
                SmokelevelBargraph(i) = aData(p + 6 + i)
                LEDMainAlarm(i) = aData(p + 10 + 3 * i)
                LEDPreAlarm(i) = aData(p + 11 + 3 * i)
                LEDInfoAlarm(i) = aData(p + 12 + 3 * i)
                ' The relay byte &H0B (binary 1011) gives main 1, pre 1, info 0 and fault 1
                ' (normal).
                RelayMainAlarm(i) = aData(p + 16 + i) And 1
                RelayPreAlarm(i) = (aData(p + 16 + i) >> 1) And 1
                RelayInfoAlarm(i) = (aData(p + 16 + i) >> 2) And 1
                RelayFault(i) = (aData(p + 16 + i) >> 3) And 1
            Next
            ' Each pass re-reads the word and tests bit i; for example a word of &H1001 sets flags
            ' 0 and 12 only.
            For i As Integer = 0 To 15
                ErrorFlagsMainboard(i) = ((BitConverter.ToUInt16(aData, p + 18) >> i) And 1) = 1
                ErrorFlagsMainboardSaved(i) = ((BitConverter.ToUInt16(aData, p + 20) >> i) And 1) = 1
                ErrorFlagsMainboardValid(i) = ((BitConverter.ToUInt16(aData, p + 22) >> i) And 1) = 1
            Next
            For i As Integer = 0 To 31
                ' The UInteger literal 1UI keeps the mask and comparison in the unsigned type of
                ' ToUInt32.
                ErrorFlagsMainboardDetailed(i) = ((BitConverter.ToUInt32(aData, p + 24) >> i) And 1UI) = 1UI
                ErrorFlagsMainboardSavedDetailed(i) = ((BitConverter.ToUInt32(aData, p + 28) >> i) And 1UI) = 1UI
                ErrorFlagsMainboardValidDetailed(i) = ((BitConverter.ToUInt32(aData, p + 32) >> i) And 1UI) = 1UI
            Next

            ' Detector 1 is decoded before detector 2; if detector 1 fails, detector 2 keeps its
            ' earlier values.
            If DataDecoderDetectors(aData, 0, p + 36) <> 0 Then Return -1
            If DataDecoderDetectors(aData, 1, p + 36 + iBlock) <> 0 Then Return -1
            Return 0
        Catch ex As Exception
            ' Any exception, such as an index past the buffer end or a Nothing array, maps to -1;
            ' mainboard fields assigned before the throw keep their new values.
            Return -1
        End Try
    End Function

#End Region

#Region "DataDecoderDetectors"

    ''' <summary>
    ''' Decodes one detector block starting at iOffset into the slot iDetectorIndex (0 or 1), using
    ''' offsets relative to the block start. It returns 0, or -1 if any read throws. It relies on
    ''' DeviceNumber having been set by DataDecoder.
    ''' </summary>
    Private Function DataDecoderDetectors(vaData() As Byte, ByVal iDetectorIndex As Int32, ByVal iOffset As Int32) As Int32

        Dim iResult As Int32

        Dim iDetectorNumber As Integer

        Dim iOffsetValue As Integer

        ' Scratch buffers that are refilled before each BitConverter or BitArray call, so every
        ' value is read from offset 0 of a buffer that is exactly the right size.
        Dim vaValue(1) As Byte

        Dim vaValueLong(3) As Byte

        Dim iValue As Integer

        iDetectorNumber = iDetectorIndex

        iOffsetValue = iOffset

        Try

            ' Block bytes 0 to 3 hold the serial number; an index past the end of vaData jumps to
            ' the Catch.
            vaValueLong(0) = vaData(0 + iOffsetValue)

            vaValueLong(1) = vaData(1 + iOffsetValue)

            vaValueLong(2) = vaData(2 + iOffsetValue)

            vaValueLong(3) = vaData(3 + iOffsetValue)

            SerialNumberDetector(iDetectorNumber) = BitConverter.ToUInt32(vaValueLong, 0)

            vaValue(0) = vaData(4 + iOffsetValue)

            vaValue(1) = vaData(5 + iOffsetValue)

            SoftwareNumberDetector(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            SoftwareVariantDetector(iDetectorNumber) = vaData(6 + iOffsetValue)

            SoftwareVersionDetector(iDetectorNumber) = vaData(7 + iOffsetValue)

            SoftwareDetector(iDetectorNumber) = Format$(SoftwareNumberDetector(iDetectorNumber), "#0000") & "." & Format$(SoftwareVariantDetector(iDetectorNumber), "#00") & "." & Format$(SoftwareVersionDetector(iDetectorNumber), "#000")

            ' Block byte 8 carries capability bits: bit 0 for logic sensitivity and bit 1 for
            ' airflow.
            HasLogicSens(iDetectorNumber) = vaData(8 + iOffsetValue) And 1

            HasAirFlow(iDetectorNumber) = (vaData(8 + iOffsetValue) >> 1) And 1

            vaValue(0) = vaData(37 + iOffsetValue)

            vaValue(1) = vaData(38 + iOffsetValue)

            ' Block bytes 37 to 44 hold four 16-bit counts in sequence: smoke, main, pre and info
            ' alarm level.
            CountsSmokeLevel(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(39 + iOffsetValue)

            vaValue(1) = vaData(40 + iOffsetValue)

            CountsAlarmLevelMain(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(41 + iOffsetValue)

            vaValue(1) = vaData(42 + iOffsetValue)

            CountsAlarmLevelPre(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(43 + iOffsetValue)

            vaValue(1) = vaData(44 + iOffsetValue)

            CountsAlarmLevelInfo(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(45 + iOffsetValue)

            vaValue(1) = vaData(46 + iOffsetValue)

            ' Raw sensitivity code from block bytes 45 and 46; it may be remapped below before it
            ' is scaled.
            iValue = BitConverter.ToUInt16(vaValue, 0)

            ' Only the 117-byte blocks of devices 12, 16 and 29 reach bytes 115 and 116; a 73-byte
            ' block ends at index 72.
            If (DeviceNumber = 12) Or (DeviceNumber = 16) Or (DeviceNumber = 29) Then

                vaValue(0) = vaData(115 + iOffsetValue)

                vaValue(1) = vaData(116 + iOffsetValue)

                Bargraph100Level(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            Else

                ' With the main alarm level as 100 %, the main threshold always works out to
                ' exactly 100 % whenever those counts are positive.
                Bargraph100Level(iDetectorNumber) = CountsAlarmLevelMain(iDetectorNumber)

            End If

            ' Example: main 400, pre 264, info 132 over a level of 400 give 100, 66 and 33; VB "/"
            ' divides in floating point, so 264/400 is 0.66 and not 0.
            If Bargraph100Level(iDetectorNumber) > 0 Then

                AlarmLevelPercent_Main(iDetectorNumber) = (CountsAlarmLevelMain(iDetectorNumber) / Bargraph100Level(iDetectorNumber)) * 100.0

                AlarmLevelPercent_Pre(iDetectorNumber) = (CountsAlarmLevelPre(iDetectorNumber) / Bargraph100Level(iDetectorNumber)) * 100.0

                AlarmLevelPercent_Info(iDetectorNumber) = (CountsAlarmLevelInfo(iDetectorNumber) / Bargraph100Level(iDetectorNumber)) * 100.0

            Else

                ' A zero level would mean dividing by zero, so fixed fallback percentages take its
                ' place.
                AlarmLevelPercent_Main(iDetectorNumber) = 100.0

                AlarmLevelPercent_Pre(iDetectorNumber) = 66.0

                AlarmLevelPercent_Info(iDetectorNumber) = 33.0

            End If

            ' Only detector software variants 9 to 12 remap the code; other variants, and any code
            ' not listed, keep the raw value.
            If (SoftwareVariantDetector(iDetectorNumber) >= 9) And (SoftwareVariantDetector(iDetectorNumber) <= 12) Then

                Select Case iValue

                    Case 50

                        iValue = 15

                    Case 100

                        iValue = 30

                    Case 200

                        iValue = 60

                    Case 400

                        iValue = 120

                    Case 250

                        iValue = 100

                    Case 500

                        iValue = 200

                    Case 1000

                        iValue = 400

                    Case 2000

                        iValue = 800

                    Case 800

                        iValue = 500

                    Case 1600

                        iValue = 1000

                    Case 3200

                        iValue = 2000

                    Case 6400

                        iValue = 4000

                End Select

            End If

            ' Example: raw 200 on variant 10 becomes 60 and gives 0.06; on variant 3 it stays 200
            ' and gives 0.2.
            Sensitivity(iDetectorNumber) = iValue / 1000

            ' Example: 200 smoke counts over a level of 400 with sensitivity 0.06 give 0.5 × 0.06
            ' = 0.03.
            If Bargraph100Level(iDetectorNumber) <> 0 Then

                SmokeLevel(iDetectorNumber) = (CountsSmokeLevel(iDetectorNumber) / Bargraph100Level(iDetectorNumber)) * Sensitivity(iDetectorNumber)

            Else

                SmokeLevel(iDetectorNumber) = Single.NaN

            End If

            ' Block bytes 48 to 55 hold four 16-bit chamber values: current, calibrated, upper
            ' level and lower level.
            vaValue(0) = vaData(48 + iOffsetValue)

            vaValue(1) = vaData(49 + iOffsetValue)

            CountsChamberValue(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(50 + iOffsetValue)

            vaValue(1) = vaData(51 + iOffsetValue)

            CountsChamberValueCalibrated(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(52 + iOffsetValue)

            vaValue(1) = vaData(53 + iOffsetValue)

            CountsChamberUpperLevel(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(54 + iOffsetValue)

            vaValue(1) = vaData(55 + iOffsetValue)

            CountsChamberLowerLevel(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            ' The branch depends on which side of the calibrated value the reading lies, so the
            ' result is measured against the upper or the lower level.
            If CountsChamberValue(iDetectorNumber) >= CountsChamberValueCalibrated(iDetectorNumber) Then

                ' The integer difference serves as the condition, and any nonzero value counts as
                ' True. Example: calibrated 1000, upper 1200 and value 1100 give 100/200×100 = 50.
                If CountsChamberUpperLevel(iDetectorNumber) - CountsChamberValueCalibrated(iDetectorNumber) Then

                    ChamberValueAbsolute(iDetectorNumber) = ((CountsChamberValue(iDetectorNumber) - CountsChamberValueCalibrated(iDetectorNumber)) / (CountsChamberUpperLevel(iDetectorNumber) - CountsChamberValueCalibrated(iDetectorNumber))) * 100

                Else

                    ChamberValueAbsolute(iDetectorNumber) = Single.NaN

                End If

            Else

                ' Example: calibrated 1000, lower 800 and value 900 give (1000−900)/(1000−800)×100
                ' = 50.
                If CountsChamberValueCalibrated(iDetectorNumber) - CountsChamberLowerLevel(iDetectorNumber) Then

                    ChamberValueAbsolute(iDetectorNumber) = ((CountsChamberValueCalibrated(iDetectorNumber) - CountsChamberValue(iDetectorNumber)) / (CountsChamberValueCalibrated(iDetectorNumber) - CountsChamberLowerLevel(iDetectorNumber))) * 100

                Else

                    ChamberValueAbsolute(iDetectorNumber) = Single.NaN

                End If

            End If

            ' The airflow value sits at bytes 59 and 60, but its calibrated, lower and upper
            ' values come from bytes 67 to 72; the lower level is read before the upper one.
            vaValue(0) = vaData(59 + iOffsetValue)

            vaValue(1) = vaData(60 + iOffsetValue)

            CountsAirflowValue(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(67 + iOffsetValue)

            vaValue(1) = vaData(68 + iOffsetValue)

            CountsAirflowValueCalibrated(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(69 + iOffsetValue)

            vaValue(1) = vaData(70 + iOffsetValue)

            CountsAirflowLowerLevel(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            vaValue(0) = vaData(71 + iOffsetValue)

            vaValue(1) = vaData(72 + iOffsetValue)

            CountsAirflowUpperLevel(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            ' Example: calibrated 500, upper 700 and value 600 give 100/200×100 = 50.
            If CountsAirflowValue(iDetectorNumber) >= CountsAirflowValueCalibrated(iDetectorNumber) Then

                If CountsAirflowUpperLevel(iDetectorNumber) - CountsAirflowValueCalibrated(iDetectorNumber) Then

                    AirflowValue(iDetectorNumber) = ((CountsAirflowValue(iDetectorNumber) - CountsAirflowValueCalibrated(iDetectorNumber)) / (CountsAirflowUpperLevel(iDetectorNumber) - CountsAirflowValueCalibrated(iDetectorNumber))) * 100

                Else

                    AirflowValue(iDetectorNumber) = Single.NaN

                End If

            Else

                ' A zero difference, meaning the lower level equals the calibrated value, yields
                ' NaN instead of a division by zero.
                If (CountsAirflowValueCalibrated(iDetectorNumber) - CountsAirflowLowerLevel(iDetectorNumber)) Then

                    AirflowValue(iDetectorNumber) = ((CountsAirflowValue(iDetectorNumber) - CountsAirflowValueCalibrated(iDetectorNumber)) / (CountsAirflowValueCalibrated(iDetectorNumber) - CountsAirflowLowerLevel(iDetectorNumber))) * 100

                Else

                    AirflowValue(iDetectorNumber) = Single.NaN

                End If

            End If

            ' Example: high byte 125 and low byte 128 give 125 + 0.5 − 100 = 25.5.
            Temperature(iDetectorNumber) = (CSng(vaData(65 + iOffsetValue) + CSng(vaData(66 + iOffsetValue) / 256.0))) - 100.0

            ' Block bytes 29 and 30 hold the switch bits; detector 1 and detector 2 write to
            ' separate arrays.
            vaValue(0) = vaData(29 + iOffsetValue)

            vaValue(1) = vaData(30 + iOffsetValue)

            If iDetectorNumber = 0 Then

                ' BitArray puts the lowest bit of the first byte at index 0 and the first bit of
                ' the second byte at index 8; for example bytes &H05 and &H02 set switches 0, 2
                ' and 9.
                Dim BA As BitArray = New BitArray(vaValue)

                For counter As Integer = 0 To 9

                    DIL01(counter) = BA.Get(counter)

                Next

            End If

            If iDetectorNumber = 1 Then

                Dim BA As BitArray = New BitArray(vaValue)

                For counter As Integer = 0 To 9

                    DIL02(counter) = BA.Get(counter)

                Next

            End If

            ' Byte 31 holds the alarm delay and bytes 32 and 33 the 16-bit fault delay.
            AlarmDelay(iDetectorNumber) = vaData(31 + iOffsetValue)

            vaValue(0) = vaData(32 + iOffsetValue)

            vaValue(1) = vaData(33 + iOffsetValue)

            FaultDelay(iDetectorNumber) = BitConverter.ToUInt16(vaValue, 0)

            If iDetectorNumber = 0 Then

                For counter As Int32 = 0 To 7

                    ' Block byte 11 carries the active error bits and byte 12 the saved bits;
                    ' CBool turns each masked 0 or 1 into False or True.
                    ErrorFlagsDetector01(counter) = CBool((vaData(11 + iOffsetValue) >> counter) And 1)

                    ErrorFlagsDetectorSaved01(counter) = CBool((vaData(12 + iOffsetValue) >> counter) And 1)

                Next

            End If

            If iDetectorNumber = 1 Then

                For counter As Int32 = 0 To 7

                    ErrorFlagsDetector02(counter) = CBool((vaData(11 + iOffsetValue) >> counter) And 1)

                    ErrorFlagsDetectorSaved02(counter) = CBool((vaData(12 + iOffsetValue) >> counter) And 1)

                Next

            End If

            '----------------------------------
            ' Detailed Error Flags
            '----------------------------------

            If iDetectorNumber = 0 Then

                ' Bytes 21 to 24 form the 32 active detailed flags and bytes 25 to 28 the saved
                ' ones, ordered by BitArray from the lowest bit of the first byte up.
                vaValueLong(0) = vaData(21 + iOffsetValue)

                vaValueLong(1) = vaData(22 + iOffsetValue)

                vaValueLong(2) = vaData(23 + iOffsetValue)

                vaValueLong(3) = vaData(24 + iOffsetValue)

                Dim BA As System.Collections.BitArray = New BitArray(vaValueLong)

                For Counter = 0 To 31

                    Me.ErrorFlagsDetector01Detailed(Counter) = BA.Get(Counter)

                Next

                vaValueLong(0) = vaData(25 + iOffsetValue)

                vaValueLong(1) = vaData(26 + iOffsetValue)

                vaValueLong(2) = vaData(27 + iOffsetValue)

                vaValueLong(3) = vaData(28 + iOffsetValue)

                Dim BA_Saved As System.Collections.BitArray = New BitArray(vaValueLong)

                For Counter = 0 To 31

                    Me.ErrorFlagsDetectorSaved01Detailed(Counter) = BA_Saved.Get(Counter)

                Next

            End If

            If iDetectorNumber = 1 Then

                ' The same layout as for detector 1, written to detector 2's arrays.
                vaValueLong(0) = vaData(21 + iOffsetValue)

                vaValueLong(1) = vaData(22 + iOffsetValue)

                vaValueLong(2) = vaData(23 + iOffsetValue)

                vaValueLong(3) = vaData(24 + iOffsetValue)

                Dim BA As System.Collections.BitArray = New BitArray(vaValueLong)

                For Counter = 0 To 31

                    Me.ErrorFlagsDetector02Detailed(Counter) = BA.Get(Counter)

                Next

                vaValueLong(0) = vaData(25 + iOffsetValue)

                vaValueLong(1) = vaData(26 + iOffsetValue)

                vaValueLong(2) = vaData(27 + iOffsetValue)

                vaValueLong(3) = vaData(28 + iOffsetValue)

                Dim BA_Saved As System.Collections.BitArray = New BitArray(vaValueLong)

                For Counter = 0 To 31

                    Me.ErrorFlagsDetectorSaved02Detailed(Counter) = BA_Saved.Get(Counter)

                Next

            End If

            ' Reached only when every read succeeded; any exception above skips it and yields -1,
            ' leaving the fields written so far updated.
            iResult = 0

        Catch ex As Exception

            iResult = -1

        End Try

        Return iResult

    End Function

#End Region

End Class
