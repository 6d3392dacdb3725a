''' <summary>
''' Holds the decoded state of one device and its two detectors, filled from a single status
''' telegram. A caller passes the raw byte array to DataDecoder. It picks where the payload starts
''' from byte 1, decodes the mainboard part itself, then hands each of two fixed-size detector
''' blocks to DataDecoderDetectors. Most properties have private setters, so the two decoder methods
''' are the only writers of measured values; callers read them afterwards, mostly through indexed
''' properties where 0 and 1 select the detector. Besides copying raw fields, the decoder derives
''' percent levels, sensitivity, smoke level, chamber and airflow percentages and temperature. A
''' failed decode returns -1 but keeps every value assigned before the failure.
''' </summary>
Public Class clsM08HTTSLSNData

#Region "Enumerations"
#End Region
#Region "Private Fields"
    ''' <summary>
    ''' Written by DataDecoder from the byte at the payload start on every call, and also writable
    ''' by callers through the property.
    ''' </summary>
    Private mDeviceNumber As Byte
    ''' <summary>
    ''' Name, type and save name start as these literal strings and change only when a caller
    ''' assigns them; neither decoder method touches them.
    ''' </summary>
    Private mDeviceName As String = "DeviceName"
    Private mDeviceType As String = "DeviceType"
    Private mDeviceSaveName As String = "SaveName"
    ''' <summary>
    ''' Not set by the decoder; keeps the default Date value until a caller assigns it.
    ''' </summary>
    Private mDeviceTimeStamp As Date
    ''' <summary>
    ''' Holds the same array reference last passed to DataDecoder, not a copy, so changes the owner
    ''' later makes to that array show up here as well.
    ''' </summary>
    Private maDeviceData() As Byte
    ''' <summary>
    ''' Mainboard software number, variant and version as read from the telegram; mSoftwareMainboard
    ''' is the formatted string built from all three.
    ''' </summary>
    Private mSoftwareNumberMainboard As Integer
    Private mSoftwareVariantMainboard As Byte
    Private mSoftwareVersionMainboard As Byte
    Private mSoftwareMainboard As String
    Private mOEMLabel As Byte
    ''' <summary>
    ''' Eight entries for the eight bits of one configuration byte; entry n is bit n.
    ''' </summary>
    Private mMainboardConfig(7) As Boolean
    ''' <summary>
    ''' Count as reported by the telegram itself, in contrast to mNumberOfDetectorsExpected, which
    ''' only callers set.
    ''' </summary>
    Private mNumberOfDetectors As Byte
    Private mFanVoltage As Single
    Private mPotiVoltage As Single
    ''' <summary>
    ''' From here on, arrays declared with upper bound 1 have two elements: index 0 for the first
    ''' detector block, index 1 for the second. Any larger index throws IndexOutOfRangeException.
    ''' </summary>
    Private mSmokelevelBargraph(1) As Byte
    Private mLEDPower As Integer
    Private mLEDFault As Integer
    ''' <summary>
    ''' LED states per detector, each copied as a whole byte from the mainboard part of the
    ''' telegram.
    ''' </summary>
    Private mLEDInfoAlarm(1) As Integer
    Private mLEDPreAlarm(1) As Integer
    Private mLEDMainAlarm(1) As Integer
    ''' <summary>
    ''' Relay states per detector, each a single bit (0 or 1) taken from one shared relay byte per
    ''' detector.
    ''' </summary>
    Private mRelayMainAlarm(1) As Integer
    Private mRelayPreAlarm(1) As Integer
    Private mRelayInfoAlarm(1) As Integer
    Private mRelayFault(1) As Integer
    ''' <summary>
    ''' Sixteen mainboard flags each for the current, saved and valid states; entry n is bit n of a
    ''' 16-bit big-endian word.
    ''' </summary>
    Private mErrorFlagsMainboard(15) As Boolean
    Private mErrorFlagsMainboardSaved(15) As Boolean
    Private mErrorFlagsMainboardValid(15) As Boolean
    ''' <summary>
    ''' Eight flags per detector for the current and saved states, each set taken from one byte. The
    ''' detector number is in the field name rather than in an index.
    ''' </summary>
    Private mErrorFlagsDetector01(7) As Boolean
    Private mErrorFlagsDetectorSaved01(7) As Boolean
    Private mErrorFlagsDetector02(7) As Boolean
    Private mErrorFlagsDetectorSaved02(7) As Boolean
    ''' <summary>
    ''' Raw 16-bit counts per detector. The main alarm level count also serves as the 100 % base for
    ''' the derived percentages.
    ''' </summary>
    Private mCountsSmokeLevelMeassured(1) As Integer
    Private mCountsSmokeLevel(1) As Integer
    Private mCountsAlarmLevelMain(1) As Integer
    Private mCountsAlarmLevelPre(1) As Integer
    Private mCountsAlarmLevelInfo(1) As Integer
    ''' <summary>
    ''' SensReal is the raw sensitivity word divided by 1000. Sensitivity is the same word after the
    ''' optional remapping, also divided by 1000. mSmokeLevel is derived from both the counts and
    ''' Sensitivity.
    ''' </summary>
    Private mSensReal(1) As Single
    Private mSensitivity(1) As Single
    Private mSmokeLevel(1) As Single
    ''' <summary>
    ''' Chamber counts per detector plus mChamberValueAbsolute, the chamber value as a percentage of
    ''' the calibrated span.
    ''' </summary>
    Private mCountsChamberValue(1) As Integer
    Private mCountsChamberValueCalibrated(1) As Integer
    Private mCountsChamberUpperLevel(1) As Integer
    Private mCountsChamberLowerLevel(1) As Integer
    Private mChamberValueAbsolute(1) As Single
    ''' <summary>
    ''' Airflow counts per detector. The Dyn entry is a 32-bit float; mAirflowValue is the
    ''' percentage derived from the integer counts.
    ''' </summary>
    Private mCountsAirflowValueRaw(1) As Integer
    Private mCountsAirflowValue(1) As Integer
    Private mCountsAirflowValueDyn(1) As Single
    Private mCountsAirflowValueCalibrated(1) As Integer
    Private mCountsAirflowUpperLevel(1) As Integer
    Private mCountsAirflowLowerLevel(1) As Integer
    Private mAirflowValue(1) As Single
    ''' <summary>
    ''' Degrees offset by -100 from the raw bytes, with a 1/256 fractional part.
    ''' </summary>
    Private mTemperature(1) As Single
    ''' <summary>
    ''' Ten switch bits per detector; entry n is bit n of the big-endian word at detector block
    ''' bytes 29..30.
    ''' </summary>
    Private mDIL01(9) As Boolean
    Private mDIL02(9) As Boolean
    Private mAlarmDelay(1) As Byte
    Private mFaultDelay(1) As Integer
    ''' <summary>
    ''' Big-endian 32-bit value from detector block bytes 0..3.
    ''' </summary>
    Private mSerialNumberDetector(1) As UInt32
    Private mSoftwareNumberDetector(1) As Integer
    Private mSoftwareVariantDetector(1) As Byte
    Private mSoftwareVersionDetector(1) As Byte
    Private mSoftwareDetector(1) As String
    ''' <summary>
    ''' Copy of the main alarm level count, used as the divisor for every percentage and for the
    ''' smoke level.
    ''' </summary>
    Private mBargraph100Level(1) As Integer
    ''' <summary>
    ''' Eight function bits per detector from detector block byte 115; the same byte is also kept
    ''' whole in mModulFunction.
    ''' </summary>
    Private mLSNFunctionsDetector01(7) As Boolean
    Private mLSNFunctionsDetector02(7) As Boolean
    Private mDetectorState(1) As Byte
    Private mLSNAirflowLimit(1) As Byte
    Private mLSN_AlarmLevelPercent_Main(1) As Byte
    Private mLSN_AlarmLevelPercent_Pre(1) As Byte
    Private mLSN_AlarmLevelPercent_Info(1) As Byte
    ''' <summary>
    ''' Detector block bytes 120..124, copied without interpretation.
    ''' </summary>
    Private mReserve1(1) As Byte
    Private mReserve2(1) As Byte
    Private mReserve3(1) As Byte
    Private mReserve4(1) As Byte
    Private mReserve5(1) As Byte
    ''' <summary>
    ''' Not written by either decoder method; callers set and read it.
    ''' </summary>
    Private mNumberOfDetectorsExpected As Byte
    ''' <summary>
    ''' Bits 0 and 1 of detector block byte 8, which is also kept whole in mModulConifig.
    ''' </summary>
    Private mHasLogicSens(1) As Boolean
    Private mHasAirFlow(1) As Boolean
    Private mModulConifig(1) As Byte
    Private mModulFunction(1) As Byte
    ''' <summary>
    ''' Alarm thresholds as a percentage of mBargraph100Level, stored as Double and computed rather
    ''' than read.
    ''' </summary>
    Private mAlarmLevelPercent_Main(1) As Double
    Private mAlarmLevelPercent_Pre(1) As Double
    Private mAlarmLevelPercent_Info(1) As Double
    ''' <summary>
    ''' Thirty-two detailed mainboard flags for each of the current, saved and valid states; entry n
    ''' is bit n of a 32-bit big-endian value.
    ''' </summary>
    Private mErrorFlagsMainboardDetailed(31) As Boolean
    Private mErrorFlagsMainboardSavedDetailed(31) As Boolean
    Private mErrorFlagsMainboardValidDetailed(31) As Boolean
    ''' <summary>
    ''' Thirty-two detailed flags per detector for the current and saved states. They are filled
    ''' through BitArray, so entry n matches bit n of the big-endian value.
    ''' </summary>
    Private mErrorFlagsDetector01Detailed(31) As Boolean
    Private mErrorFlagsDetectorSaved01Detailed(31) As Boolean
    Private mErrorFlagsDetector02Detailed(31) As Boolean
    Private mErrorFlagsDetectorSaved02Detailed(31) As Boolean

#End Region

#Region "Delegates"
#End Region

#Region "Events"
#End Region
#Region "Constructors"

#End Region

#Region "Properties"


    ''' <summary>
    ''' The public setter lets callers assign it, but DataDecoder overwrites it on every call.
    ''' </summary>
    Friend Property DeviceNumber() As Byte
        Get
            Return mDeviceNumber
        End Get
        Set(ByVal vValue As Byte)
            mDeviceNumber = vValue
        End Set
    End Property


    Friend Property DeviceName() As String
        Get
            Return mDeviceName
        End Get
        Set(ByVal vValue As String)
            mDeviceName = vValue
        End Set
    End Property


    Friend Property DeviceType() As String
        Get
            Return mDeviceType
        End Get
        Set(ByVal vValue As String)
            mDeviceType = vValue
        End Set
    End Property


    Friend Property DeviceSaveName() As String
        Get
            Return mDeviceSaveName
        End Get
        Set(ByVal vValue As String)
            mDeviceSaveName = vValue
        End Set
    End Property


    ''' <summary>
    ''' Only caller code ever sets this property.
    ''' </summary>
    Friend Property DeviceTimeStamp() As Date
        Get
            Return mDeviceTimeStamp
        End Get
        Set(ByVal vValue As Date)
            mDeviceTimeStamp = vValue
        End Set
    End Property


    ''' <summary>
    ''' DataDecoder stores the incoming array before any parsing, so this is replaced even when
    ''' decoding later fails.
    ''' </summary>
    Friend Property DeviceData() As Byte()
        Get
            Return maDeviceData
        End Get
        Private Set(ByVal vValue As Byte())
            maDeviceData = vValue
        End Set
    End Property

    ''' <summary>
    ''' Built as high byte * 256 + low byte, so it ranges from 0 to 65535.
    ''' </summary>
    Friend Property SoftwareNumberMainboard() As Integer
        Get
            Return mSoftwareNumberMainboard
        End Get
        Private Set(vValue As Integer)
            mSoftwareNumberMainboard = vValue
        End Set
    End Property

    Friend Property SoftwareVariantMainboard() As Byte
        Get
            Return mSoftwareVariantMainboard
        End Get
        Private Set(vValue As Byte)
            mSoftwareVariantMainboard = vValue
        End Set
    End Property

    Friend Property SoftwareVersionMainboard() As Byte
        Get
            Return mSoftwareVersionMainboard
        End Get
        Private Set(vValue As Byte)
            mSoftwareVersionMainboard = vValue
        End Set
    End Property

    ''' <summary>
    ''' Zero-padded string: for example, number 123, variant 5 and version 7 give "0123.05.007".
    ''' </summary>
    Friend Property SoftwareMainboard() As String
        Get
            Return mSoftwareMainboard
        End Get
        Private Set(vValue As String)
            mSoftwareMainboard = vValue
        End Set
    End Property

    Friend Property OEMLabel() As Byte
        Get
            Return mOEMLabel
        End Get
        Private Set(vValue As Byte)
            mOEMLabel = vValue
        End Set
    End Property


    ''' <summary>
    ''' Default property, so obj(3) reads bit 3 of the configuration byte. Valid indexes are 0..7,
    ''' and unlike most other properties its setter is open to callers.
    ''' </summary>
    Default Friend Property MainboardConfig(iIndex As Integer) As Boolean
        Get
            Return mMainboardConfig(iIndex)
        End Get
        Set(vValue As Boolean)
            mMainboardConfig(iIndex) = vValue
        End Set
    End Property


    ''' <summary>
    ''' Raw byte from the telegram. Nothing here compares it with NumberOfDetectorsExpected, and
    ''' both detector blocks are decoded regardless of its value.
    ''' </summary>
    Friend Property NumberOfDetectors() As Byte
        Get
            Return mNumberOfDetectors
        End Get
        Private Set(vValue As Byte)
            mNumberOfDetectors = vValue
        End Set
    End Property

    ''' <summary>
    ''' Byte divided by 10, so 0 to 25.5; for example, 123 gives 12.3.
    ''' </summary>
    Friend Property FanVoltage() As Single
        Get
            Return mFanVoltage
        End Get
        Private Set(vValue As Single)
            mFanVoltage = vValue
        End Set
    End Property

    Friend Property PotiVoltage() As Single
        Get
            Return mPotiVoltage
        End Get
        Private Set(vValue As Single)
            mPotiVoltage = vValue
        End Set
    End Property

    ''' <summary>
    ''' Raw byte per detector, stored without clamping to any range.
    ''' </summary>
    Friend Property SmokelevelBargraph(ByVal iIndex As Int32) As Byte
        Get
            Return mSmokelevelBargraph(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mSmokelevelBargraph(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Whole byte from the telegram. This code does not restrict it to particular values.
    ''' </summary>
    Friend Property LEDPower() As Integer
        Get
            Return mLEDPower
        End Get
        Private Set(ByVal vValue As Integer)
            mLEDPower = vValue
        End Set
    End Property

    Friend Property LEDFault() As Integer
        Get
            Return mLEDFault
        End Get
        Private Set(vValue As Integer)
            mLEDFault = vValue
        End Set
    End Property

    Friend Property LEDInfoAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mLEDInfoAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mLEDInfoAlarm(iIndex) = value
        End Set
    End Property

    Friend Property LEDPreAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mLEDPreAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mLEDPreAlarm(iIndex) = value
        End Set
    End Property

    Friend Property LEDMainAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mLEDMainAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mLEDMainAlarm(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Bit 0 of the detector's relay byte, so always 0 or 1.
    ''' </summary>
    Friend Property RelayMainAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mRelayMainAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mRelayMainAlarm(iIndex) = value
        End Set
    End Property

    Friend Property RelayPreAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mRelayPreAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mRelayPreAlarm(iIndex) = value
        End Set
    End Property

    Friend Property RelayInfoAlarm(ByVal iIndex As Int32) As Integer
        Get
            Return mRelayInfoAlarm(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mRelayInfoAlarm(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Bit 3 of the relay byte. For example, relay byte 9 (binary 1001) gives RelayFault 1,
    ''' RelayMainAlarm 1, and 0 for the pre and info alarm relays.
    ''' </summary>
    Friend Property RelayFault(ByVal iIndex As Int32) As Integer
        Get
            Return mRelayFault(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mRelayFault(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Index 0..15. For example, word bytes 0x01, 0x02 form 258, so entries 1 and 8 are True.
    ''' </summary>
    Friend Property ErrorFlagsMainboard(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboard(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsMainboard(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsMainboardSaved(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardSaved(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsMainboardSaved(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsMainboardValid(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsMainboardValid(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsMainboardValid(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only when DataDecoderDetectors runs with index 0; index 1 fills the ...02 properties
    ''' instead.
    ''' </summary>
    Friend Property ErrorFlagsDetector01(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector01(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsDetector01(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetectorSaved01(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved01(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsDetectorSaved01(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetector02(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetector02(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsDetector02(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetectorSaved02(ByVal iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsDetectorSaved02(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsDetectorSaved02(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 16-bit count widened to Integer, so 0..65535.
    ''' </summary>
    Friend Property CountsSmokeLevelMeassured(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsSmokeLevelMeassured(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsSmokeLevelMeassured(iIndex) = value
        End Set
    End Property

    Friend Property CountsSmokeLevel(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsSmokeLevel(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsSmokeLevel(iIndex) = value
        End Set
    End Property

    Friend Property CountsAlarmLevelMain(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelMain(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAlarmLevelMain(iIndex) = value
        End Set
    End Property

    Friend Property CountsAlarmLevelPre(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelPre(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAlarmLevelPre(iIndex) = value
        End Set
    End Property

    Friend Property CountsAlarmLevelInfo(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAlarmLevelInfo(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAlarmLevelInfo(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Raw word / 1000, taken before any remapping; for example, 400 gives 0.4.
    ''' </summary>
    Friend Property SensReal(ByVal iIndex As Int32) As Single
        Get
            Return mSensReal(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mSensReal(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Word after the optional variant-dependent remapping, divided by 1000. For variants outside
    ''' 9..12 it equals SensReal.
    ''' </summary>
    Friend Property Sensitivity(ByVal iIndex As Int32) As Single
        Get
            Return mSensitivity(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mSensitivity(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Smoke counts relative to the main alarm count, scaled by Sensitivity. NaN when the main
    ''' alarm count is 0.
    ''' </summary>
    Friend Property SmokeLevel(ByVal iIndex As Int32) As Single
        Get
            Return mSmokeLevel(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mSmokeLevel(iIndex) = value
        End Set
    End Property

    Friend Property CountsChamberValue(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsChamberValue(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsChamberValue(iIndex) = value
        End Set
    End Property

    Friend Property CountsChamberValueCalibrated(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsChamberValueCalibrated(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsChamberValueCalibrated(iIndex) = value
        End Set
    End Property

    Friend Property CountsChamberUpperLevel(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsChamberUpperLevel(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsChamberUpperLevel(iIndex) = value
        End Set
    End Property

    Friend Property CountsChamberLowerLevel(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsChamberLowerLevel(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsChamberLowerLevel(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Percentage of the span between the calibrated value and the upper or lower level. NaN when
    ''' that span is zero.
    ''' </summary>
    Friend Property ChamberValueAbsolute(ByVal iIndex As Int32) As Single
        Get
            Return mChamberValueAbsolute(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mChamberValueAbsolute(iIndex) = value
        End Set
    End Property

    Friend Property CountsAirflowValueRaw(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAirflowValueRaw(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAirflowValueRaw(iIndex) = value
        End Set
    End Property

    Friend Property CountsAirflowValue(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAirflowValue(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAirflowValue(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' IEEE single-precision value read big-endian from four block bytes, not an integer count.
    ''' </summary>
    Friend Property CountsAirflowValueDyn(ByVal iIndex As Int32) As Single
        Get
            Return mCountsAirflowValueDyn(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mCountsAirflowValueDyn(iIndex) = value
        End Set
    End Property

    Friend Property CountsAirflowValueCalibrated(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAirflowValueCalibrated(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAirflowValueCalibrated(iIndex) = value
        End Set
    End Property

    Friend Property CountsAirflowUpperLevel(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAirflowUpperLevel(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAirflowUpperLevel(iIndex) = value
        End Set
    End Property

    Friend Property CountsAirflowLowerLevel(ByVal iIndex As Int32) As Integer
        Get
            Return mCountsAirflowLowerLevel(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mCountsAirflowLowerLevel(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Airflow percentage relative to the calibrated value. NaN when the relevant span is zero.
    ''' </summary>
    Friend Property AirflowValue(ByVal iIndex As Int32) As Single
        Get
            Return mAirflowValue(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mAirflowValue(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Range from -100 up to just below 156, from the two-byte fixed-point encoding.
    ''' </summary>
    Friend Property Temperature(ByVal iIndex As Int32) As Single
        Get
            Return mTemperature(iIndex)
        End Get
        Private Set(ByVal value As Single)
            mTemperature(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only for detector index 0; DIL02 holds the same bits for index 1.
    ''' </summary>
    Friend Property DIL01(ByVal iIndex As Int32) As Boolean
        Get
            Return mDIL01(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mDIL01(iIndex) = value
        End Set
    End Property

    Friend Property DIL02(ByVal iIndex As Int32) As Boolean
        Get
            Return mDIL02(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mDIL02(iIndex) = value
        End Set
    End Property

    Friend Property AlarmDelay(ByVal iIndex As Int32) As Byte
        Get
            Return mAlarmDelay(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mAlarmDelay(iIndex) = value
        End Set
    End Property

    Friend Property FaultDelay(ByVal iIndex As Int32) As Integer
        Get
            Return mFaultDelay(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mFaultDelay(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Unsigned 32-bit value, so it can exceed Integer.MaxValue.
    ''' </summary>
    Friend Property SerialNumberDetector(ByVal iIndex As Int32) As UInt32
        Get
            Return mSerialNumberDetector(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mSerialNumberDetector(iIndex) = value
        End Set
    End Property

    Friend Property SoftwareNumberDetector(iIndex As Integer) As Integer
        Get
            Return mSoftwareNumberDetector(iIndex)
        End Get
        Private Set(value As Integer)
            mSoftwareNumberDetector(iIndex) = value
        End Set
    End Property

    Friend Property SoftwareVariantDetector(iIndex As Integer) As Byte
        Get
            Return mSoftwareVariantDetector(iIndex)
        End Get
        Private Set(value As Byte)
            mSoftwareVariantDetector(iIndex) = value
        End Set
    End Property

    Friend Property SoftwareVersionDetector(iIndex As Integer) As Byte
        Get
            Return mSoftwareVersionDetector(iIndex)
        End Get
        Private Set(value As Byte)
            mSoftwareVersionDetector(iIndex) = value
        End Set
    End Property

    Friend Property SoftwareDetector(iIndex As Integer) As String
        Get
            Return mSoftwareDetector(iIndex)
        End Get
        Private Set(value As String)
            mSoftwareDetector(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Always equal to CountsAlarmLevelMain after a decode. It is the 100 % mark for the percent
    ''' values and the smoke level.
    ''' </summary>
    Friend Property Bargraph100Level(iIndex As Integer) As Integer
        Get
            Return mBargraph100Level(iIndex)
        End Get
        Private Set(value As Integer)
            mBargraph100Level(iIndex) = value
        End Set
    End Property

    Friend Property LSNFunctionsDetector01(iIndex As Integer) As Boolean
        Get
            Return mLSNFunctionsDetector01(iIndex)
        End Get
        Private Set(value As Boolean)
            mLSNFunctionsDetector01(iIndex) = value
        End Set
    End Property

    Friend Property LSNFunctionsDetector02(iIndex As Integer) As Boolean
        Get
            Return mLSNFunctionsDetector02(iIndex)
        End Get
        Private Set(value As Boolean)
            mLSNFunctionsDetector02(iIndex) = value
        End Set
    End Property

    Friend Property DetectorState(iIndex As Integer) As Byte
        Get
            Return mDetectorState(iIndex)
        End Get
        Private Set(value As Byte)
            mDetectorState(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Detector block byte 116, copied raw.
    ''' </summary>
    Friend Property LSNAirflowLimit(iIndex As Integer) As Byte
        Get
            Return mLSNAirflowLimit(iIndex)
        End Get
        Private Set(value As Byte)
            mLSNAirflowLimit(iIndex) = value
        End Set
    End Property

    Friend Property LSN_AlarmLevelPercent_Main(iIndex As Integer) As Byte
        Get
            Return mLSN_AlarmLevelPercent_Main(iIndex)
        End Get
        Private Set(value As Byte)
            mLSN_AlarmLevelPercent_Main(iIndex) = value
        End Set
    End Property

    Friend Property LSN_AlarmLevelPercent_Pre(iIndex As Integer) As Byte
        Get
            Return mLSN_AlarmLevelPercent_Pre(iIndex)
        End Get
        Private Set(value As Byte)
            mLSN_AlarmLevelPercent_Pre(iIndex) = value
        End Set
    End Property

    Friend Property LSN_AlarmLevelPercent_Info(iIndex As Integer) As Byte
        Get
            Return mLSN_AlarmLevelPercent_Info(iIndex)
        End Get
        Private Set(value As Byte)
            mLSN_AlarmLevelPercent_Info(iIndex) = value
        End Set
    End Property

    Friend Property Reserve1(iIndex As Integer) As Byte
        Get
            Return mReserve1(iIndex)
        End Get
        Private Set(value As Byte)
            mReserve1(iIndex) = value
        End Set
    End Property

    Friend Property Reserve2(iIndex As Integer) As Byte
        Get
            Return mReserve2(iIndex)
        End Get
        Private Set(value As Byte)
            mReserve2(iIndex) = value
        End Set
    End Property

    Friend Property Reserve3(iIndex As Integer) As Byte
        Get
            Return mReserve3(iIndex)
        End Get
        Private Set(value As Byte)
            mReserve3(iIndex) = value
        End Set
    End Property

    Friend Property Reserve4(iIndex As Integer) As Byte
        Get
            Return mReserve4(iIndex)
        End Get
        Private Set(value As Byte)
            mReserve4(iIndex) = value
        End Set
    End Property

    Friend Property Reserve5(iIndex As Integer) As Byte
        Get
            Return mReserve5(iIndex)
        End Get
        Private Set(value As Byte)
            mReserve5(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Public setter; neither decoder method reads or writes this value.
    ''' </summary>
    Friend Property NumberOfDetectorsExpected() As Byte
        Get
            Return mNumberOfDetectorsExpected
        End Get
        Set(ByVal vValue As Byte)
            mNumberOfDetectorsExpected = vValue
        End Set
    End Property

    ''' <summary>
    ''' True when bit 0 of detector block byte 8 is set.
    ''' </summary>
    Friend Property HasLogicSens(iIndex As Integer) As Boolean
        Get
            Return mHasLogicSens(iIndex)
        End Get
        Private Set(value As Boolean)
            mHasLogicSens(iIndex) = value
        End Set
    End Property

    Friend Property HasAirFlow(iIndex As Integer) As Boolean
        Get
            Return mHasAirFlow(iIndex)
        End Get
        Private Set(value As Boolean)
            mHasAirFlow(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Whole detector block byte 8, whose bits 0 and 1 also give HasLogicSens and HasAirFlow.
    ''' </summary>
    Friend Property ModulConifig(iIndex As Integer) As Byte
        Get
            Return mModulConifig(iIndex)
        End Get
        Private Set(value As Byte)
            mModulConifig(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Whole detector block byte 115, the same bits that fill LSNFunctionsDetector01/02.
    ''' </summary>
    Friend Property ModulFunction(iIndex As Integer) As Byte
        Get
            Return mModulFunction(iIndex)
        End Get
        Private Set(value As Byte)
            mModulFunction(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Always 100 after a decode: when the base is positive, numerator and denominator are the same
    ''' count, and otherwise the fallback value is 100.
    ''' </summary>
    Friend Property AlarmLevelPercent_Main(iIndex As Integer) As Double
        Get
            Return mAlarmLevelPercent_Main(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Main(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Pre alarm count as a percentage of the main count, or 66 when the main count is 0.
    ''' </summary>
    Friend Property AlarmLevelPercent_Pre(iIndex As Integer) As Double
        Get
            Return mAlarmLevelPercent_Pre(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Pre(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Info alarm count as a percentage of the main count, or 33 when the main count is 0.
    ''' </summary>
    Friend Property AlarmLevelPercent_Info(iIndex As Integer) As Double
        Get
            Return mAlarmLevelPercent_Info(iIndex)
        End Get
        Private Set(value As Double)
            mAlarmLevelPercent_Info(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsMainboardDetailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsMainboardDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardDetailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsMainboardSavedDetailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsMainboardSavedDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardSavedDetailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsMainboardValidDetailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsMainboardValidDetailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsMainboardValidDetailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetector01Detailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsDetector01Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector01Detailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetectorSaved01Detailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsDetectorSaved01Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved01Detailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetector02Detailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsDetector02Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetector02Detailed(iIndex) = value
        End Set
    End Property

    Friend Property ErrorFlagsDetectorSaved02Detailed(iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsDetectorSaved02Detailed(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsDetectorSaved02Detailed(iIndex) = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Decodes one stamped status telegram. Returns 0 for a valid telegram and -1 when any field
    ''' cannot be read or a detector block fails. Layout (this module's choice; multi-byte fields
    ''' big-endian like the detector blocks). p is the index of the device number: 4 in an extended
    ''' frame (aData(1) = &amp;HFF, L = 291), 2 in a short one.
    '''   p+0       device number (8, 9, 20, 21, 28)
    '''   p+1..p+2  mainboard software number, p+3 variant, p+4 version
    '''   p+5       OEM label, p+6 mainboard configuration (bit n = MainboardConfig(n))
    '''   p+7       number of detectors
    '''   p+8, p+9  fan voltage, poti voltage in 0.1 V
    '''   p+10, p+11 smoke bargraph in % (0..100), detector 1, detector 2
    '''   p+12      LED power, p+13 LED fault (LedState: 0 off, 1 blinking, 2 on)
    '''   p+14..16  LED main / pre / info alarm detector 1, p+17..19 the same for detector 2
    '''   p+20, p+21 relays detector 1, 2: bit 0 main alarm, 1 pre alarm, 2 info alarm (1 = active),
    '''             bit 3 fault relay (1 = normal, 0 = fault)
    '''   p+22..23  mainboard flags active, p+24..25 saved, p+26..27 valid (bit n = flag n, see
    '''             clsM08HTTSLSN.ErrorFlagsMainboard)
    '''   p+28..31  detailed mainboard flags active, p+32..35 saved, p+36..39 valid
    '''   p+40      reserved
    '''   p+41      detector block 1 (125 bytes, DataDecoderDetectors), p+166 detector block 2
    ''' </summary>
    Friend Function DataDecoder(ByVal aData() As Byte) As Integer
        ' p marks the payload start; the Integer and Long locals hold flag words before they are
        ' split into single bits.
        Dim p As Integer
        Dim i As Integer
        Dim iFlags As Integer
        Dim iSaved As Integer
        Dim iValid As Integer
        Dim lFlags As Long
        Dim lSaved As Long
        Dim lValid As Long

        ' Any exception, such as an index past the end of a short array or a null array, lands in
        ' the Catch and returns -1. Properties assigned before that point keep their new values.
        Try
            ' Stored first, so DeviceData reflects this array even if a later read fails.
            DeviceData = aData
            ' Reading aData(1) needs at least two bytes. Any value other than &HFF selects the
            ' short layout.
            If aData(1) = &HFF Then
                p = 4
            Else
                p = 2
            End If
            DeviceNumber = aData(p)

            ' Byte * 256 evaluates as Integer, so there is no Byte overflow; for example, bytes
            ' 0x01, 0x2C give 300.
            SoftwareNumberMainboard = aData(p + 1) * 256 + aData(p + 2)
            SoftwareVariantMainboard = aData(p + 3)
            SoftwareVersionMainboard = aData(p + 4)
            ' Format pads to fixed widths; for example, 300, 2 and 15 give "0300.02.015".
            SoftwareMainboard = Format(SoftwareNumberMainboard, "#0000") + "." + _
                     Format(SoftwareVariantMainboard, "#00") + "." + Format(SoftwareVersionMainboard, "#000")
            OEMLabel = aData(p + 5)
            ' Shift right by i and mask to get bit i; for example, configuration byte 0x05 sets
            ' entries 0 and 2 only.
            For i = 0 To 7
                MainboardConfig(i) = ((aData(p + 6) >> i) And 1) <> 0
            Next
            NumberOfDetectors = aData(p + 7)
            ' The / operator is floating division, so 57 becomes 5.7 rather than 5.
            FanVoltage = aData(p + 8) / 10
            PotiVoltage = aData(p + 9) / 10
            LEDPower = aData(p + 12)
            LEDFault = aData(p + 13)
            ' Both detectors' LEDs and relays come from the mainboard area, not from the detector
            ' blocks. Detector i's three LEDs sit at p+14+3i..p+16+3i, so detector index 1 uses
            ' p+17..p+19.
            For i = 0 To 1
                SmokelevelBargraph(i) = aData(p + 10 + i)
                LEDMainAlarm(i) = aData(p + 14 + 3 * i)
                LEDPreAlarm(i) = aData(p + 15 + 3 * i)
                LEDInfoAlarm(i) = aData(p + 16 + 3 * i)
                ' Each relay value is one bit of the same byte; for example, relay byte 0x06 gives
                ' main 0, pre 1, info 1 and fault 0.
                RelayMainAlarm(i) = aData(p + 20 + i) And 1
                RelayPreAlarm(i) = (aData(p + 20 + i) >> 1) And 1
                RelayInfoAlarm(i) = (aData(p + 20 + i) >> 2) And 1
                RelayFault(i) = (aData(p + 20 + i) >> 3) And 1
            Next

            ' Big-endian 16-bit words; for example, bytes 0x80, 0x00 give 32768, so only flag 15
            ' is True.
            iFlags = aData(p + 22) * 256 + aData(p + 23)
            iSaved = aData(p + 24) * 256 + aData(p + 25)
            iValid = aData(p + 26) * 256 + aData(p + 27)
            For i = 0 To 15
                ErrorFlagsMainboard(i) = ((iFlags >> i) And 1) <> 0
                ErrorFlagsMainboardSaved(i) = ((iSaved >> i) And 1) <> 0
                ErrorFlagsMainboardValid(i) = ((iValid >> i) And 1) <> 0
            Next
            ' Each byte is widened to Long before shifting so a high byte shifted by 24 stays
            ' positive. Shifts bind tighter than Or in VB, so the four bytes combine into
            ' 0..4294967295.
            lFlags = CLng(aData(p + 28)) << 24 Or CLng(aData(p + 29)) << 16 Or CLng(aData(p + 30)) << 8 Or aData(p + 31)
            lSaved = CLng(aData(p + 32)) << 24 Or CLng(aData(p + 33)) << 16 Or CLng(aData(p + 34)) << 8 Or aData(p + 35)
            lValid = CLng(aData(p + 36)) << 24 Or CLng(aData(p + 37)) << 16 Or CLng(aData(p + 38)) << 8 Or aData(p + 39)
            ' Shifting the Long right by i and masking yields bit i; for example, lFlags =
            ' &H80000000 sets only entry 31.
            For i = 0 To 31
                ErrorFlagsMainboardDetailed(i) = ((lFlags >> i) And 1) <> 0
                ErrorFlagsMainboardSavedDetailed(i) = ((lSaved >> i) And 1) <> 0
                ErrorFlagsMainboardValidDetailed(i) = ((lValid >> i) And 1) <> 0
            Next

            ' Detector block 1 starts 41 bytes after p and block 2 125 bytes later. Block 2 is
            ' skipped when block 1 fails, and block 1 values stay updated when block 2 fails. With
            ' p = 4 the last index read is 294, so the array needs 295 bytes; with p = 2 it needs
            ' 293.
            If DataDecoderDetectors(aData, 0, p + 41) <> 0 Then Return (-1)
            If DataDecoderDetectors(aData, 1, p + 166) <> 0 Then Return (-1)
            Return (0)
        Catch ex As Exception
            ' Reached for any exception in the mainboard part; the detector methods catch their
            ' own errors and report them through their return value instead.
            Return (-1)
        End Try
    End Function

    ''' <summary>
    ''' Decodes one 125-byte detector block starting at iOffset into the slot iDetectorIndex,
    ''' returning 0 on success or -1 on any exception. iDetectorIndex must be 0 or 1: other values
    ''' throw on the first array store and return -1. Fields are addressed as offsets 0..124 from
    ''' iOffset, and not in ascending order.
    ''' </summary>
    Private Function DataDecoderDetectors(ByVal vaData As Byte(), ByVal iDetectorIndex As Integer, ByVal iOffset As Integer) As Integer
        Dim i As Integer
        Dim iTemp As Integer
        Dim iDetector As Integer
        Dim iOff As Integer
        ' Scratch buffers for 2- and 4-byte values. They are filled in reverse because
        ' BitConverter reads host byte order, which on a little-endian host turns the big-endian
        ' telegram bytes into the right number.
        Dim aTemp(1) As Byte
        Dim aTemp4(3) As Byte


        iDetector = iDetectorIndex
        iOff = iOffset
        'variables for temporary data storage
        Try
            ' Bytes 0..3 hold the serial number big-endian; for example, 00 01 00 02 gives 65538
            ' once reversed.
            aTemp4(3) = vaData(0 + iOff)
            aTemp4(2) = vaData(1 + iOff)
            aTemp4(1) = vaData(2 + iOff)
            aTemp4(0) = vaData(3 + iOff)
            SerialNumberDetector(iDetector) = BitConverter.ToUInt32(aTemp4, 0)
            aTemp(1) = vaData(4 + iOff)
            aTemp(0) = vaData(5 + iOff)
            ' Block bytes 4..5, big-endian, read as UInt16 and widened to Integer.
            SoftwareNumberDetector(iDetector) = BitConverter.ToUInt16(aTemp, 0)
            SoftwareVariantDetector(iDetector) = vaData(6 + iOff)
            SoftwareVersionDetector(iDetector) = vaData(7 + iOff)
            ' Same zero-padded format as the mainboard string; for example, 42, 10 and 3 give
            ' "0042.10.003".
            SoftwareDetector(iDetector) = Format(SoftwareNumberDetector(iDetector), "#0000") + "." + _
                     Format(SoftwareVariantDetector(iDetector), "#00") + "." + Format(SoftwareVersionDetector(iDetector), "#000")
            'Hardware-Konfiguration Modul
            HasLogicSens(iDetector) = ((vaData(8 + iOff) And 1) <> 0)
            ' Bit 1 of byte 8; for example, byte 0x03 gives both HasLogicSens and HasAirFlow True.
            HasAirFlow(iDetector) = ((vaData(8 + iOff) >> 1) And 1) <> 0
            ' The whole byte is kept as well, so bits other than 0 and 1 stay available to
            ' callers.
            ModulConifig(iDetector) = vaData(8 + iOff)

            ' Block byte 9, copied raw.
            DetectorState(iDetector) = vaData(9 + iOff)


            ' Measured smoke counts sit at bytes 35..36. Every 16-bit field below uses the same
            ' pattern: the first byte goes to aTemp(1), the second to aTemp(0).
            aTemp(1) = vaData(35 + iOff)
            aTemp(0) = vaData(36 + iOff)
            CountsSmokeLevelMeassured(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(37 + iOff)
            aTemp(0) = vaData(38 + iOff)
            CountsSmokeLevel(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            'Alarm levels
            aTemp(1) = vaData(39 + iOff)
            ' Main, pre and info alarm level counts sit at bytes 39..44, two bytes each,
            ' big-endian.
            aTemp(0) = vaData(40 + iOff)
            CountsAlarmLevelMain(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(41 + iOff)
            aTemp(0) = vaData(42 + iOff)
            CountsAlarmLevelPre(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(43 + iOff)
            aTemp(0) = vaData(44 + iOff)
            CountsAlarmLevelInfo(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(45 + iOff)
            aTemp(0) = vaData(46 + iOff)
            ' iTemp keeps the raw sensitivity word from bytes 45..46, because the remapping below
            ' for some variants changes it.
            iTemp = BitConverter.ToUInt16(aTemp, 0)
            ' Integer / 1000 is floating division; for example, 250 gives 0.25.
            SensReal(iDetector) = (iTemp / 1000)

            'Calculate bargraph values
            Bargraph100Level(iDetector) = CountsAlarmLevelMain(iDetector)
            ' The guard prevents a division by zero when the main alarm count is 0; the fallback
            ' then sets the fixed values 100, 66 and 33.
            If Bargraph100Level(iDetector) > 0 Then
                ' The base equals the main count, so Main comes out at 100 here; for example, main
                ' 1000, pre 600 and info 300 give 100, 60 and 30.
                AlarmLevelPercent_Main(iDetector) = CountsAlarmLevelMain(iDetector) / Bargraph100Level(iDetector) * 100
                AlarmLevelPercent_Pre(iDetector) = CountsAlarmLevelPre(iDetector) / Bargraph100Level(iDetector) * 100
                AlarmLevelPercent_Info(iDetector) = CountsAlarmLevelInfo(iDetector) / Bargraph100Level(iDetector) * 100
            Else
                AlarmLevelPercent_Main(iDetector) = 100
                AlarmLevelPercent_Pre(iDetector) = 66
                AlarmLevelPercent_Info(iDetector) = 33
            End If

            ' Only software variants 9 through 12 remap, through a fixed lookup, and words not
            ' listed pass through unchanged. For example, raw 400 becomes 120, so Sensitivity is
            ' 0.12 while SensReal stays 0.4. VB And evaluates both comparisons here.
            If (SoftwareVariantDetector(iDetector) >= 9) And (SoftwareVariantDetector(iDetector) <= 12) Then
                'Linear sensitivities
                Select Case iTemp
                    Case 50
                        iTemp = 15
                    Case 100
                        iTemp = 30
                    Case 200
                        iTemp = 60
                    Case 400
                        iTemp = 120
                    Case 250
                        iTemp = 100
                    Case 500
                        iTemp = 200
                    Case 1000
                        iTemp = 400
                    Case 2000
                        iTemp = 800
                    Case 800
                        iTemp = 500
                    Case 1600
                        iTemp = 1000
                    Case 3200
                        iTemp = 2000
                    Case 6400
                        iTemp = 4000
                End Select
            End If
            ' For other variants, or unlisted words, this equals SensReal.
            Sensitivity(iDetector) = iTemp / 1000

            ' For example, smoke count 500, base 1000 and Sensitivity 0.4 give 0.2. When the base
            ' is 0 the result is NaN, not an exception.
            If Bargraph100Level(iDetector) <> 0 Then
                SmokeLevel(iDetector) = CountsSmokeLevel(iDetector) / Bargraph100Level(iDetector) * Sensitivity(iDetector)
            Else
                SmokeLevel(iDetector) = Single.NaN
            End If

            aTemp(1) = vaData(48 + iOff)
            aTemp(0) = vaData(49 + iOff)
            ' Chamber value, calibrated value, upper level and lower level occupy bytes 48..55 in
            ' that order.
            CountsChamberValue(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(50 + iOff)
            aTemp(0) = vaData(51 + iOff)
            CountsChamberValueCalibrated(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(52 + iOff)
            aTemp(0) = vaData(53 + iOff)
            CountsChamberUpperLevel(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(54 + iOff)
            aTemp(0) = vaData(55 + iOff)
            CountsChamberLowerLevel(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            'If Now CountsChamberValue Is below the calibrated value the Scaling Is done between Calibrated And LowerLevel
            If CountsChamberValue(iDetector) >= CountsChamberValueCalibrated(iDetector) Then
                ' At or above calibration the value is scaled against the upper level; for
                ' example, calibrated 100, upper 300 and value 200 give 50. A zero span gives NaN
                ' instead of dividing by zero.
                If CountsChamberUpperLevel(iDetector) - CountsChamberValueCalibrated(iDetector) <> 0 Then
                    ChamberValueAbsolute(iDetector) = (CountsChamberValue(iDetector) - CountsChamberValueCalibrated(iDetector)) / (CountsChamberUpperLevel(iDetector) - CountsChamberValueCalibrated(iDetector)) * 100
                Else
                    ChamberValueAbsolute(iDetector) = Single.NaN
                End If
            Else
                ' Below calibration the result is a positive share of the lower span; for example,
                ' calibrated 100, lower 50 and value 80 give 40.
                If CountsChamberValueCalibrated(iDetector) - CountsChamberLowerLevel(iDetector) <> 0 Then
                    ChamberValueAbsolute(iDetector) = (CountsChamberValueCalibrated(iDetector) - CountsChamberValue(iDetector)) / (CountsChamberValueCalibrated(iDetector) - CountsChamberLowerLevel(iDetector)) * 100
                Else
                    ChamberValueAbsolute(iDetector) = Single.NaN
                End If
            End If


            aTemp(1) = vaData(57 + iOff)
            aTemp(0) = vaData(58 + iOff)
            'Value including airflowvalue
            CountsAirflowValueRaw(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(59 + iOff)
            aTemp(0) = vaData(60 + iOff)
            ' Bytes 57..58 hold the raw airflow count and 59..60 the count used for the percentage
            ' below.
            CountsAirflowValue(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp4(3) = vaData(61 + iOff)
            aTemp4(2) = vaData(62 + iOff)
            aTemp4(1) = vaData(63 + iOff)
            aTemp4(0) = vaData(64 + iOff)
            ' Bytes 61..64 are reversed into the 4-byte buffer and read as an IEEE
            ' single-precision float.
            CountsAirflowValueDyn(iDetector) = BitConverter.ToSingle(aTemp4, 0)

            aTemp(1) = vaData(67 + iOff)
            aTemp(0) = vaData(68 + iOff)
            ' Calibrated, lower and upper airflow counts sit at 67..72. Here the lower level comes
            ' before the upper level, the reverse of the chamber order.
            CountsAirflowValueCalibrated(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(69 + iOff)
            aTemp(0) = vaData(70 + iOff)
            CountsAirflowLowerLevel(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            aTemp(1) = vaData(71 + iOff)
            aTemp(0) = vaData(72 + iOff)
            CountsAirflowUpperLevel(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            'If Now CountsAirflowValue Is below the calibrated value the Scaling Is done between Calibrated And LowerLevel
            If CountsAirflowValue(iDetector) >= CountsAirflowValueCalibrated(iDetector) Then
                ' At or above calibration; for example, calibrated 100, upper 300 and value 250
                ' give 75.
                If CountsAirflowUpperLevel(iDetector) - CountsAirflowValueCalibrated(iDetector) <> 0 Then
                    AirflowValue(iDetector) = (CountsAirflowValue(iDetector) - CountsAirflowValueCalibrated(iDetector)) / (CountsAirflowUpperLevel(iDetector) - CountsAirflowValueCalibrated(iDetector)) * 100
                Else
                    AirflowValue(iDetector) = Single.NaN
                End If
            Else
                If CountsAirflowValueCalibrated(iDetector) - CountsAirflowLowerLevel(iDetector) <> 0 Then
                    ' Below calibration the numerator is value minus calibrated, so the result is
                    ' negative; for example, calibrated 100, lower 50 and value 80 give -40.
                    AirflowValue(iDetector) = (CountsAirflowValue(iDetector) - CountsAirflowValueCalibrated(iDetector)) / (CountsAirflowValueCalibrated(iDetector) - CountsAirflowLowerLevel(iDetector)) * 100
                Else
                    AirflowValue(iDetector) = Single.NaN
                End If
            End If

            ' Bytes 65..66 form a fixed-point value offset by 100; for example, 125 and 128 give
            ' 125.5 - 100 = 25.5.
            Temperature(iDetector) = (vaData(65 + iOff) + vaData(66 + iOff) / 256) - 100

            ' The switch word at bytes 29..30 is loaded into aTemp in reverse, like the other
            ' 16-bit fields.
            aTemp(1) = vaData(29 + iOff)
            aTemp(0) = vaData(30 + iOff)

            If iDetector = 0 Then
                ' BitArray numbers bits from the least significant bit of element 0, which holds
                ' byte 30, so entry n matches bit n of the big-endian word. Only bits 0..9 are
                ' kept.
                Dim bdil1 As New BitArray(aTemp)
                For i = 0 To 9
                    DIL01(i) = bdil1(i)
                Next
            End If

            If iDetector = 1 Then
                Dim bdil1 As New BitArray(aTemp)
                For i = 0 To 9
                    DIL02(i) = bdil1(i)
                Next
            End If

            ' Byte 31, copied raw.
            AlarmDelay(iDetector) = vaData(31 + iOff)

            aTemp(1) = vaData(32 + iOff)
            aTemp(0) = vaData(33 + iOff)
            ' Bytes 32..33, big-endian, giving 0..65535.
            FaultDelay(iDetector) = BitConverter.ToUInt16(aTemp, 0)

            If iDetector = 0 Then
                'ErrorFlagsDetector01
                For i = 0 To 7
                    ' Byte 11 holds the current flags and byte 12 the saved ones. For i in 0..7
                    ' the And 7 mask leaves the shift count unchanged.
                    ErrorFlagsDetector01(i) = ((vaData(11 + iOff) >> (i And 7)) And 1) <> 0
                    ErrorFlagsDetectorSaved01(i) = ((vaData(12 + iOff) >> (i And 7)) And 1) <> 0
                Next
            End If
            If iDetector = 1 Then
                'ErrorFlagsDetector02
                For i = 0 To 7
                    ErrorFlagsDetector02(i) = ((vaData(11 + iOff) >> (i And 7)) And 1) <> 0
                    ErrorFlagsDetectorSaved02(i) = ((vaData(12 + iOff) >> (i And 7)) And 1) <> 0
                Next
            End If

            If iDetector = 0 Then
                'DetailedErrorFlagsDetector01

                aTemp4(3) = vaData(21 + iOff)
                aTemp4(2) = vaData(22 + iOff)
                aTemp4(1) = vaData(23 + iOff)
                aTemp4(0) = vaData(24 + iOff)

                ' Bytes 21..24, reversed, so BitArray entry n is bit n of the big-endian value;
                ' for example, byte 24 = 0x01 sets entry 0 and byte 21 = 0x80 sets entry 31.
                Dim bFlags0x01 As BitArray = New BitArray(aTemp4)
                For i = 0 To 31
                    ErrorFlagsDetector01Detailed(i) = bFlags0x01(i)
                Next

                ' Bytes 25..28 hold the saved detailed flags in the same layout. aTemp4 can be
                ' reused because BitArray has already taken its contents.
                aTemp4(3) = vaData(25 + iOff)
                aTemp4(2) = vaData(26 + iOff)
                aTemp4(1) = vaData(27 + iOff)
                aTemp4(0) = vaData(28 + iOff)

                Dim bFlagsSaved0x01 As BitArray = New BitArray(aTemp4)
                For i = 0 To 31
                    ErrorFlagsDetectorSaved01Detailed(i) = bFlagsSaved0x01(i)
                Next
            End If


            If iDetector = 1 Then
                'DetailedErrorFlagsDetector02

                aTemp4(3) = vaData(21 + iOff)
                aTemp4(2) = vaData(22 + iOff)
                aTemp4(1) = vaData(23 + iOff)
                aTemp4(0) = vaData(24 + iOff)

                ' Same layout as for the first detector, written to the ...02 properties.
                Dim bFlags0x02 As BitArray = New BitArray(aTemp4)
                For i = 0 To 31
                    ErrorFlagsDetector02Detailed(i) = bFlags0x02(i)
                Next

                aTemp4(3) = vaData(25 + iOff)
                aTemp4(2) = vaData(26 + iOff)
                aTemp4(1) = vaData(27 + iOff)
                aTemp4(0) = vaData(28 + iOff)

                Dim bFlagsSaved0x02 As BitArray = New BitArray(aTemp4)
                For i = 0 To 31
                    ErrorFlagsDetectorSaved02Detailed(i) = bFlagsSaved0x02(i)
                Next
            End If


            If iDetector = 0 Then
                For i = 0 To 7
                    ' Byte 115, bit i per entry, for the first detector only.
                    LSNFunctionsDetector01(i) = ((vaData(115 + iOff) >> (i And 7)) And 1) <> 0
                Next
            End If
            If iDetector = 1 Then
                For i = 0 To 7
                    LSNFunctionsDetector02(i) = ((vaData(115 + iOff) >> (i And 7)) And 1) <> 0
                Next
            End If

            ' The same byte 115 is stored whole for both detector indexes.
            ModulFunction(iDetector) = vaData(115 + iOff)


            ' Byte 116, copied raw.
            LSNAirflowLimit(iDetector) = vaData(116 + iOff)

            ' Bytes 117..119, copied raw; unlike AlarmLevelPercent_*, they are not derived from
            ' counts.
            LSN_AlarmLevelPercent_Main(iDetector) = vaData(117 + iOff)
            LSN_AlarmLevelPercent_Pre(iDetector) = vaData(118 + iOff)
            LSN_AlarmLevelPercent_Info(iDetector) = vaData(119 + iOff)

            ' Bytes 120..124 end the block; byte 124 is the highest offset read, which gives the
            ' 125-byte block length DataDecoder relies on.
            Reserve1(iDetector) = vaData(120 + iOff)
            Reserve2(iDetector) = vaData(121 + iOff)
            Reserve3(iDetector) = vaData(122 + iOff)
            Reserve4(iDetector) = vaData(123 + iOff)
            Reserve5(iDetector) = vaData(124 + iOff)

            ' Reached only when every read and store above succeeded.
            Return (0)
        Catch ex As Exception
            Return (-1)
        End Try
    End Function

#End Region

End Class
