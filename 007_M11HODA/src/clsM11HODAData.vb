Option Strict On
Option Explicit On


''' <summary>
''' Keeps one device's readings, settings and status. Apart from the default indexer ErrorFlagsCom,
''' every setter is private, so outside code fills only the received status bits and reads the rest.
''' </summary>
Public Class clsM11HODAData

#Region "Members"


    'Members
  
#End Region

#Region "New"
    ''' <summary>
    ''' Sizes every indexed array before use; the indexers do no bounds check of their own, so any
    ''' index outside these ranges throws IndexOutOfRangeException.
    ''' </summary>
    Sub New()
        ' 0 To 15 gives 16 entries, one per bit of a 16-bit status word; CalculateProperties reads
        ' indices 0 to 5, 8 and 9 of this array and the saved one.
        ReDim mErrorFlagsCom(0 To 15)
        ReDim mErrorFlagsSavedCom(0 To 15)
        ' 0 To 31 gives 32 entries; CalculateProperties does not read these arrays.
        ReDim mErrorFlags(0 To 31)
        ReDim mErrorFlagsSaved(0 To 31)
        ReDim mDIL(0 To 3)
    End Sub
#End Region

#Region "Properties"
    'These properties MUST be read from the device !!!
    Friend Property DeviceNumber As Byte
    Friend Property DeviceName As String = "DeviceName"
    Friend Property DeviceType As String = "DeviceType"
    Friend Property DeviceSaveName As String = "SaveName"
    Friend Property DeviceTimeStamp As DateTime


    ''' <summary>
    ''' The getter returns the stored array reference, not a copy, so element changes made by a
    ''' caller are seen by this object too.
    ''' </summary>
    Friend Property DeviceData As Byte()
        Get
            Return maDeviceData
        End Get
        Private Set(value As Byte())
            maDeviceData = value
        End Set
    End Property
    Private maDeviceData As Byte()


    Friend Property SerialNumber As UInt32
        Get
            Return mSerialNumber
        End Get
        Private Set(value As UInt32)
            mSerialNumber = value
        End Set
    End Property
    Private mSerialNumber As UInt32
    Friend Property SoftwareNumber As UInt16
        Get
            Return mSoftwareNumber
        End Get
        Private Set(value As UInt16)
            mSoftwareNumber = value
        End Set
    End Property
    Private mSoftwareNumber As UInt16
    Friend Property SoftwareVariant As Byte
        Get
            Return mSoftwareVariant
        End Get
        Private Set(value As Byte)
            mSoftwareVariant = value
        End Set
    End Property
    Private mSoftwareVariant As Byte
    Friend Property SoftwareVersion As Byte
        Get
            Return mSoftwareVersion
        End Get
        Private Set(value As Byte)
            mSoftwareVersion = value
        End Set
    End Property
    Private mSoftwareVersion As Byte
    Friend Property Software As String
        Get
            Return mSoftware
        End Get
        Private Set(value As String)
            mSoftware = value
        End Set
    End Property
    Private mSoftware As String

    'mO2Value
    ''' <summary>
    '''  0,01Vol%    -1V=---;-248V=-248,-2000V=800Vol%
    ''' </summary>
    ''' <value>Vol.-% in 0.01-Vol.-% </value>
    Friend Property O2Value As Int32
        Get
            Return mO2Value
        End Get
        Private Set(value As Int32)
            mO2Value = value
        End Set
    End Property
    Private mO2Value As Int32
    'mO2CalibrationValue
    ''' <summary>
    ''' 0,01Vol%    -0V=0,+1500V=300Vol%
    ''' </summary>
    ''' <value>Vol.-% in 0.01-Vol.-% </value>
    Friend Property O2CalibrationValue As Int32
        Get
            Return mO2CalibrationValue
        End Get
        Private Set(value As Int32)
            mO2CalibrationValue = value
        End Set
    End Property
    Private mO2CalibrationValue As Int32
    ''' <summary>
    ''' 1mV;+400V=+400mV
    ''' </summary>
    ''' <value> mV</value>
    Friend Property HeatingVoltage As Int32
        Get
            Return mHeatingVoltage
        End Get
        Private Set(value As Int32)
            mHeatingVoltage = value
        End Set
    End Property
    Private mHeatingVoltage As Int32
    ''' <summary>
    ''' 1mV;0V=1mV;-2000V=2000mV
    ''' </summary>
    ''' <value>mV</value>
    Friend Property ShuntVoltage As Int32
        Get
            Return mShuntVoltage
        End Get
        Private Set(value As Int32)
            mShuntVoltage = value
        End Set
    End Property
    Private mShuntVoltage As Int32
    ''' <summary>
    ''' 1h; 10h=1% duty cycle
    ''' </summary>
    ''' <value> </value>
    Friend Property PwmValue As Byte
        Get
            Return mPwmValue
        End Get
        Private Set(value As Byte)
            mPwmValue = value
        End Set
    End Property
    Private mPwmValue As Byte
    'mActualHeatingResistor
    ''' <summary>
    ''' 1=0,1Ohms
    ''' </summary>
    ''' <value> </value>
    Friend Property ActualHeatingResistor As Int32
        Get
            Return mActualHeatingResistor
        End Get
        Private Set(value As Int32)
            mActualHeatingResistor = value
        End Set
    End Property
    Private mActualHeatingResistor As Int32
    'mSetHeatingResistor
    ''' <summary>
    ''' 1mOhms; +500V=0,5Ohms
    ''' </summary>
    ''' <value> Ohm</value>
    Friend Property SetHeatingResistor As Int32
        Get
            Return mSetHeatingResistor
        End Get
        Private Set(value As Int32)
            mSetHeatingResistor = value
        End Set
    End Property
    Private mSetHeatingResistor As Int32
    'mHeatingCurrent
    ''' <summary>
    ''' 1mA; +500V=500mA
    ''' </summary>
    ''' <value> mA</value>
    Friend Property HeatingCurrent As Int32
        Get
            Return mHeatingCurrent
        End Get
        Private Set(value As Int32)
            mHeatingCurrent = value
        End Set
    End Property
    Private mHeatingCurrent As Int32
    'mSensorPower
    ''' <summary>
    ''' 1W; -3V=-3W
    ''' </summary>
    ''' <value> W</value>
    Friend Property SensorPower As Int32
        Get
            Return mSensorPower
        End Get
        Private Set(value As Int32)
            mSensorPower = value
        End Set
    End Property
    Private mSensorPower As Int32
    'mDacReleaseValue
    Friend Property DacReleaseValue As Int32
        Get
            Return mDacReleaseValue
        End Get
        Private Set(value As Int32)
            mDacReleaseValue = value
        End Set
    End Property
    Private mDacReleaseValue As Int32
    'mRangeDetection 0=OK;1=not ID
    ''' <summary>
    ''' 0x00 = OK
    ''' 0x01 = wrong range detected
    ''' </summary>
    ''' <value> </value>
    Friend Property RangeDetection As Byte
        Get
            Return mRangeDetection
        End Get
        Private Set(value As Byte)
            mRangeDetection = value
        End Set
    End Property
    Private mRangeDetection As Byte
    'mRuntimeActual
    ''' <summary>
    ''' 1h
    ''' </summary>
    ''' <value> h</value>
    Friend Property RuntimeActual As UInt32
        Get
            Return mRuntimeActual
        End Get
        Private Set(value As UInt32)
            mRuntimeActual = value
        End Set
    End Property
    Private mRuntimeActual As UInt32
    'mRuntimeSave
    ''' <summary>
    ''' 1h
    ''' </summary>
    ''' <value> h</value>
    Friend Property RuntimeSave As UInt32
        Get
            Return mRuntimeSave
        End Get
        Private Set(value As UInt32)
            mRuntimeSave = value
        End Set
    End Property
    Private mRuntimeSave As UInt32
    'mLEDPower
    ''' <summary>
    ''' 1= on
    ''' </summary>
    ''' <value> </value>
    Friend Property LEDPower As Int32
        Get
            Return mLEDPower
        End Get
        Private Set(value As Int32)
            mLEDPower = value
        End Set
    End Property
    Private mLEDPower As Int32
    'mLEDO2Measuring
    ''' <summary>
    ''' 1= on
    ''' </summary>
    ''' <value> </value>
    Friend Property LEDO2Measuring As Int32
        Get
            Return mLEDO2Measuring
        End Get
        Private Set(value As Int32)
            mLEDO2Measuring = value
        End Set
    End Property
    Private mLEDO2Measuring As Int32
    'mLEDFault
    ''' <summary>
    ''' 1= on
    ''' </summary>
    ''' <value> </value>
    Friend Property LEDFault As Int32
        Get
            Return mLEDFault
        End Get
        Private Set(value As Int32)
            mLEDFault = value
        End Set
    End Property
    Private mLEDFault As Int32
    'mRelay
    ''' <summary>
    ''' 1= on
    ''' </summary>
    ''' <value> </value>
    Friend Property Relay As Int32
        Get
            Return mRelay
        End Get
        Private Set(value As Int32)
            mRelay = value
        End Set
    End Property
    Private mRelay As Int32
    '** The following properties are mutually exclusive - i.e. the LoggerMode can have only one at any one time.
    'mCalibration, mHeatingUp, mNormalOperation
    ''' <summary>
    ''' 1 = in Calibration mode
    ''' </summary>
    ''' <value> </value>
    Friend Property Calibration As Int32
        Get
            Return mCalibration
        End Get
        Private Set(value As Int32)
            mCalibration = value
        End Set
    End Property
    Private mCalibration As Int32
    'mHeatingUp
    ''' <summary>
    '''  1 = heating
    ''' </summary>
    ''' <value> </value>
    Friend Property HeatingUp As Int32
        Get
            Return mHeatingUp
        End Get
        Private Set(value As Int32)
            mHeatingUp = value
        End Set
    End Property
    Private mHeatingUp As Int32
    'mNormalOperation
    ''' <summary>
    ''' 1 = normal Operation
    ''' </summary>
    ''' <value> </value>
    Friend Property NormalOperation As Int32
        Get
            Return mNormalOperation
        End Get
        Private Set(value As Int32)
            mNormalOperation = value
        End Set
    End Property
    Private mNormalOperation As Int32
    'mErrorFlags
    'byte
    'This Array may contain following Bools:
    'mErrProgramFault By Com, and
    'mErrProgramFaultSaved By Com, and
    'mErrAirflowTooLarge
    'mErrAirflowTooSmall
    'mErrAirflowLimit
    'mErrAirflowMeasurementDamaged
    'mErrAirPressure By Com, and
    'mErrAirPressureSaved By Com
    ''' <summary>
    ''' Array of Bools holding Status Byte 0x01 (ERRORFLAGS)
    ''' </summary>
    ''' <value>Bool</value>
    ''' <returns>Bool</returns>
    ''' <remarks>This Array may contain following Bools:
    '''mErrProgramFault
    '''mErrProgramFaultSaved(only by Com Responce possible)
    '''mErrO2Measurement
    '''mErrO2MeasurementSaved(only by Com Responce possible)
    '''mErrO2measurementDamaged
    '''mErrO2measurementDamagedSaved(only by Com Responce possible)
    '''mErrAirflowTooLarge
    '''mErrAirflowTooLargeSaved(only by Com Responce possible)
    '''mErrAirflowTooSmall
    '''mErrAirflowTooSmallSaved(only by Com Responce possible)
    '''mErrAirflowLimit
    '''mErrAirflowLimitSaved(only by Com Responce possible)
    '''mErrAirflowMeasurementDamaged
    '''mErrAirflowMeasurementDamagedSaved(only by Com Responce possible)
    '''mErrAirPressure
    '''mErrAirPressureSaved(only by Com Responce possible)</remarks>
    Default Friend Property ErrorFlagsCom(iIndex As Int32) As Boolean
        Get
            ' This is the default property, so an instance indexed as obj(i) reads and writes this
            ' array. Valid indices are 0 to 15 only.
            Return mErrorFlagsCom(iIndex)
        End Get
        Set(value As Boolean)
            mErrorFlagsCom(iIndex) = value
        End Set
    End Property
    Private mErrorFlagsCom() As Boolean
    ''' <summary>
    ''' Same layout as ErrorFlagsCom, holding the stored bits; only code inside this class can set
    ''' it, and CalculateProperties maps it to the ...Saved indicators.
    ''' </summary>
    Friend Property ErrorFlagsSavedCom(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsSavedCom(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsSavedCom(iIndex) = value
        End Set
    End Property
    Private mErrorFlagsSavedCom() As Boolean
    ''' <summary>
    '''  Array of Bools holding Status Byte 0x01 (ERRORFLAGS)
    ''' </summary>
    ''' <returns>Bool</returns>
    Friend Property ErrorFlags(iIndex As Int32) As Boolean
        Get
            Return mErrorFlags(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlags(iIndex) = value
        End Set
    End Property
    Private mErrorFlags() As Boolean
    Friend Property ErrorFlagsSaved(iIndex As Int32) As Boolean
        Get
            Return mErrorFlagsSaved(iIndex)
        End Get
        Private Set(value As Boolean)
            mErrorFlagsSaved(iIndex) = value
        End Set
    End Property
    Private mErrorFlagsSaved() As Boolean
    'mAirflow
    ''' <summary>
    '''  0,1m/s; -50m/s=-500
    ''' </summary>
    ''' <value> in 0.01m/s</value>
    Friend Property Airflow As Int32
        Get
            Return mAirflow
        End Get
        Private Set(value As Int32)
            mAirflow = value
        End Set
    End Property
    Private mAirflow As Int32
    'mAirflowSetPoint
    ''' <summary>
    ''' 0,1m/s; 50m/s=500
    ''' </summary>
    ''' <value> in 0.01m/s</value>
    Friend Property AirflowSetPoint As Int32
        Get
            Return mAirflowSetPoint
        End Get
        Private Set(value As Int32)
            mAirflowSetPoint = value
        End Set
    End Property
    Private mAirflowSetPoint As Int32
    'mAirflowLowerLimit
    ''' <summary>
    '''  0,1m/s; -50m/s=-500
    ''' </summary>
    ''' <value> in 0.01m/s</value>
    Friend Property AirflowLowerLimit As Int32
        Get
            Return mAirflowLowerLimit
        End Get
        Private Set(value As Int32)
            mAirflowLowerLimit = value
        End Set
    End Property
    Private mAirflowLowerLimit As Int32
    'mAirflowUpperLimit
    ''' <summary>
    ''' 0,1m/s; 50m/s=500
    ''' </summary>
    ''' <value> in 0.01m/s</value>
    Friend Property AirflowUpperLimit As Int32
        Get
            Return mAirflowUpperLimit
        End Get
        Private Set(value As Int32)
            mAirflowUpperLimit = value
        End Set
    End Property
    Private mAirflowUpperLimit As Int32
    'mTemperature
    '     0,1°C; -500°C=-5000;+1500°C=15000
    'Y = (X - -5000) / (15000 - -5000) * (980 - 20) + 20
    ''' <summary>
    ''' in the (internal) firmware sensor -50°C...+150°C
    '''   0,1°C; -500°C=-5000;+1500°C=15000
    ''' </summary>
    ''' <value>°C as Single</value>
    ''' <remarks>The display range as viewed by the user is 0...+50°C;
    ''' given an ad-range of 500...980 ticks of the LCD display,
    ''' the AD-Value is calculated to  (X - 0)/(50 - 0)*(980 - 500) + 500</remarks>
    Friend Property Temperature As Single
        Get
            Return mTemperature
        End Get
        Private Set(value As Single)
            mTemperature = value
        End Set
    End Property
    Private mTemperature As Single
    Friend Property AdValueCompressiveStress As Int32
        Get
            Return mAdValueCompressiveStress
        End Get
        Private Set(value As Int32)
            mAdValueCompressiveStress = value
        End Set
    End Property
    Private mAdValueCompressiveStress As Int32
    Friend Property AdValuePT100 As Int32
        Get
            Return mAdValuePT100
        End Get
        Private Set(value As Int32)
            mAdValuePT100 = value
        End Set
    End Property
    Private mAdValuePT100 As Int32
    Friend Property AdValueShunt As Int32
        Get
            Return mAdValueShunt
        End Get
        Private Set(value As Int32)
            mAdValueShunt = value
        End Set
    End Property
    Private mAdValueShunt As Int32
    'mDIL
    Friend Property DIL(iIndex As Int32) As Boolean
        Get
            Return mDIL(iIndex)
        End Get
        Private Set(value As Boolean)
            mDIL(iIndex) = value
        End Set
    End Property
    ''' <summary>
    ''' Four entries, indices 0 to 3.
    ''' </summary>
    Private mDIL() As Boolean
    'mFaultDelay
    ''' <summary>
    ''' used 0...150...255,CN1,internal value,reported in %
    ''' </summary>
    ''' <value>Ticks in %</value>
    Friend Property FaultDelay As Int32
        Get
            Return mFaultDelay
        End Get
        Private Set(value As Int32)
            mFaultDelay = value
        End Set
    End Property
    Private mFaultDelay As Int32
    'mStartUp
    Friend Property StartUp As Int32
        Get
            Return mStartUp
        End Get
        Private Set(value As Int32)
            mStartUp = value
        End Set
    End Property
    Private mStartUp As Int32
    'mCalibrationGasConcentration
    ''' <summary>
    ''' 1mg/l,CN1,range: 0...1000...1200
    ''' </summary>
    ''' <value>mg/l</value>
    Friend Property CalibrationGasConcentration As Int32
        Get
            Return mCalibrationGasConcentration
        End Get
        Private Set(value As Int32)
            mCalibrationGasConcentration = value
        End Set
    End Property
    Private mCalibrationGasConcentration As Int32
    'mCell1Or2
    ''' <summary>
    ''' 0:cell1,1:cell2
    ''' </summary>
    ''' <returns>mCell1Or2</returns>
    ''' <remarks>Speicherort:
    ''' MainMeasR... (main measuring range i.e.0...1000mg/l)
    ''' PrepWarnR...(preliminary warning range i.e. 0...200mg/l)
    ''' FaultChambR. (fault chamber range i.e.0...1000mg/l)
    ''' FaultChambR2 (fault chamber range 2 i.e.0...5000mg/l)</remarks>
    Friend Property Cell1Or2() As Byte
        Get
            Return mCell1Or2
        End Get
        Private Set(value As Byte)
            mCell1Or2 = value
        End Set
    End Property
    Private mCell1Or2 As Byte


    Friend Property IsPointDetector As Boolean
        Get
            Return mIsPointDetector
        End Get
        Private Set(value As Boolean)
            mIsPointDetector = value
        End Set
    End Property
    Private mIsPointDetector As Boolean
    Friend Property HasAirFlow As Boolean
        Get
            Return mHasAirFlow
        End Get
        Private Set(value As Boolean)
            mHasAirFlow = value
        End Set
    End Property
    Private mHasAirFlow As Boolean
    ''' <summary>
    ''' NaN when there is no usable range; every comparison with NaN is False, so check it with
    ''' Single.IsNaN before comparing.
    ''' </summary>
    Friend Property AirFlowPercent As Single
        Get
            Return mAirFlowPercent
        End Get
        Private Set(value As Single)
            mAirFlowPercent = value
        End Set
    End Property
    Private mAirFlowPercent As Single

    'mErrProgramFault By Com, and
    Friend Property ErrProgramFault As Boolean
        Get
            Return mErrProgramFault
        End Get
        Private Set(value As Boolean)
            mErrProgramFault = value
        End Set
    End Property
    Private mErrProgramFault As Boolean
    'mErrProgramFaultSaved By Com, and
    Friend Property ErrProgramFaultSaved As Boolean
        Get
            Return mErrProgramFaultSaved
        End Get
        Private Set(value As Boolean)
            mErrProgramFaultSaved = value
        End Set
    End Property
    Private mErrProgramFaultSaved As Boolean
    'mErrO2Measurement
    Friend Property ErrO2Measurement As Boolean
        Get
            Return mErrO2Measurement
        End Get
        Private Set(value As Boolean)
            mErrO2Measurement = value
        End Set
    End Property
    Private mErrO2Measurement As Boolean
    Friend Property ErrO2MeasurementSaved As Boolean
        Get
            Return mErrO2MeasurementSaved
        End Get
        Private Set(value As Boolean)
            mErrO2MeasurementSaved = value
        End Set
    End Property
    Private mErrO2MeasurementSaved As Boolean
    'mErrO2measurementDamaged
    Friend Property ErrO2measurementDamaged As Boolean
        Get
            Return mErrO2measurementDamaged
        End Get
        Private Set(value As Boolean)
            mErrO2measurementDamaged = value
        End Set
    End Property
    Private mErrO2measurementDamaged As Boolean
    Friend Property ErrO2measurementDamagedSaved As Boolean
        Get
            Return mErrO2measurementDamagedSaved
        End Get
        Private Set(value As Boolean)
            mErrO2measurementDamagedSaved = value
        End Set
    End Property
    Private mErrO2measurementDamagedSaved As Boolean
    'mErrAirflowTooLarge
    Friend Property ErrAirflowTooLarge As Boolean
        Get
            Return mErrAirflowTooLarge
        End Get
        Private Set(value As Boolean)
            mErrAirflowTooLarge = value
        End Set
    End Property
    Private mErrAirflowTooLarge As Boolean
    Friend Property ErrAirflowTooLargeSaved As Boolean
        Get
            Return mErrAirflowTooLargeSaved
        End Get
        Private Set(value As Boolean)
            mErrAirflowTooLargeSaved = value
        End Set
    End Property
    Private mErrAirflowTooLargeSaved As Boolean

    'mErrAirflowTooSmall
    Friend Property ErrAirflowTooSmall As Boolean
        Get
            Return mErrAirflowTooSmall
        End Get
        Private Set(value As Boolean)
            mErrAirflowTooSmall = value
        End Set
    End Property
    Private mErrAirflowTooSmall As Boolean
    Friend Property ErrAirflowTooSmallSaved As Boolean
        Get
            Return mErrAirflowTooSmallSaved
        End Get
        Private Set(value As Boolean)
            mErrAirflowTooSmallSaved = value
        End Set
    End Property
    Private mErrAirflowTooSmallSaved As Boolean

    'mErrAirflowLimit
    Friend Property ErrAirflowLimit As Boolean
        Get
            Return mErrAirflowLimit
        End Get
        Private Set(value As Boolean)
            mErrAirflowLimit = value
        End Set
    End Property
    Private mErrAirflowLimit As Boolean
    Friend Property ErrAirflowLimitSaved As Boolean
        Get
            Return mErrAirflowLimitSaved
        End Get
        Private Set(value As Boolean)
            mErrAirflowLimitSaved = value
        End Set
    End Property
    Private mErrAirflowLimitSaved As Boolean

    'mErrAirflowMeasurementDamaged
    Friend Property ErrAirflowMeasurementDamaged As Boolean
        Get
            Return mErrAirflowMeasurementDamaged
        End Get
        Private Set(value As Boolean)
            mErrAirflowMeasurementDamaged = value
        End Set
    End Property
    Private mErrAirflowMeasurementDamaged As Boolean
    Friend Property ErrAirflowMeasurementDamagedSaved As Boolean
        Get
            Return mErrAirflowMeasurementDamagedSaved
        End Get
        Private Set(value As Boolean)
            mErrAirflowMeasurementDamagedSaved = value
        End Set
    End Property
    Private mErrAirflowMeasurementDamagedSaved As Boolean

    'mErrAirPressure By Com, and
    Friend Property ErrAirPressure As Boolean
        Get
            Return mErrAirPressure
        End Get
        Private Set(value As Boolean)
            mErrAirPressure = value
        End Set
    End Property
    Private mErrAirPressure As Boolean
    'mErrAirPressureSaved By Com
    Friend Property ErrAirPressureSaved As Boolean
        Get
            Return mErrAirPressureSaved
        End Get
        Private Set(value As Boolean)
            mErrAirPressureSaved = value
        End Set
    End Property
    Private mErrAirPressureSaved As Boolean

#End Region

#Region "Method"
    ''' <summary>
    ''' Decodes a stamped status telegram (short frame 02, L = 79, payload, sum; 83 bytes on the
    ''' wire, UBound 89 after the host's time stamp). Indices are into the stamped array;
    ''' multi-byte fields are big-endian, Int16 signed unless marked U:
    ''' 2 device (17 or 18); 3-6 serial U32; 7-8 software number U16; 9 variant; 10 version;
    ''' 11-12 O2 value 0.01 Vol%; 13-14 O2 calibration value; 15-16 heating voltage mV;
    ''' 17-18 shunt voltage mV; 19 PWM; 20-21 actual and 22-23 set heating resistor;
    ''' 24-25 heating current mA; 26-27 sensor power; 28-29 DAC release value;
    ''' 30 range (1 = 0.1-22, 2 = 10-22 Vol%); 31-34 runtime h U32; 35-38 runtime saved h U32;
    ''' 39 LED power (0 = lit); 40 LED O2 measuring (0 = measurement off); 41 LED fault (0 off,
    ''' 3 on); 42 fault relay (0 = dropped, fault);
    ''' 43 mode bits (0 calibration, 1 heating up, 2 normal operation);
    ''' 44-45 current status word, 46-47 saved status word (bit n = ErrorFlagsCom(n): 0 airflow too
    ''' large, 1 too small, 2 program fault, 3 air pressure, 4 airflow limit, 5 airflow measurement
    ''' defect, 8 O2 measurement, 9 O2 measurement defect); 48-49 airflow, 50-51 set point,
    ''' 52-53 lower and 54-55 upper limit; 56-57 temperature 0.1 degC; 58-59, 60-61, 62-63 AD
    ''' values compressive stress, PT100, shunt U16; 64 DIL bits 0-3; 65-66 fault delay s U16;
    ''' 67-68 heating-up time s U16; 69-70 calibration gas concentration U16; 71 cell 1 or 2;
    ''' 72-80 reserved. Returns 0 when valid; -1 wrong size, -2 wrong header, -3 unknown device,
    ''' -4 when the derived values failed.
    ''' </summary>
    Friend Function DataDecoder(aData() As Byte) As Integer
        If aData Is Nothing OrElse aData.GetUpperBound(0) <> 89 Then Return -1
        If aData(0) <> 2 OrElse aData(1) <> 79 Then Return -2
        If aData(2) <> 17 AndAlso aData(2) <> 18 Then Return -3

        DeviceNumber = aData(2)
        DeviceData = aData
        SerialNumber = CUInt(U16(aData, 3)) << 16 Or CUInt(U16(aData, 5))
        SoftwareNumber = CUShort(U16(aData, 7))
        SoftwareVariant = aData(9)
        SoftwareVersion = aData(10)
        O2Value = S16(aData, 11)
        O2CalibrationValue = S16(aData, 13)
        HeatingVoltage = S16(aData, 15)
        ShuntVoltage = S16(aData, 17)
        PwmValue = aData(19)
        ActualHeatingResistor = S16(aData, 20)
        SetHeatingResistor = S16(aData, 22)
        HeatingCurrent = S16(aData, 24)
        SensorPower = S16(aData, 26)
        DacReleaseValue = S16(aData, 28)
        RangeDetection = aData(30)
        RuntimeActual = CUInt(U16(aData, 31)) << 16 Or CUInt(U16(aData, 33))
        RuntimeSave = CUInt(U16(aData, 35)) << 16 Or CUInt(U16(aData, 37))
        LEDPower = aData(39)
        LEDO2Measuring = aData(40)
        LEDFault = aData(41)
        Relay = aData(42)
        Calibration = aData(43) And 1
        HeatingUp = (aData(43) >> 1) And 1
        NormalOperation = (aData(43) >> 2) And 1
        For i As Integer = 0 To 15
            mErrorFlagsCom(i) = ((U16(aData, 44) >> i) And 1) = 1
            mErrorFlagsSavedCom(i) = ((U16(aData, 46) >> i) And 1) = 1
        Next
        Airflow = S16(aData, 48)
        AirflowSetPoint = S16(aData, 50)
        AirflowLowerLimit = S16(aData, 52)
        AirflowUpperLimit = S16(aData, 54)
        Temperature = CSng(S16(aData, 56) / 10)
        AdValueCompressiveStress = U16(aData, 58)
        AdValuePT100 = U16(aData, 60)
        AdValueShunt = U16(aData, 62)
        For i As Integer = 0 To 3
            mDIL(i) = ((aData(64) >> i) And 1) = 1
        Next
        FaultDelay = U16(aData, 65)
        StartUp = U16(aData, 67)
        CalibrationGasConcentration = U16(aData, 69)
        Cell1Or2 = aData(71)

        If CalculateProperties() <> 0 Then Return -4
        Return 0
    End Function

    Private Shared Function U16(a() As Byte, i As Integer) As Integer
        Return CInt(a(i)) * 256 + a(i + 1)
    End Function

    Private Shared Function S16(a() As Byte, i As Integer) As Integer
        Dim v As Integer = U16(a, i)
        If v > 32767 Then v -= 65536
        Return v
    End Function

    ''' <summary>
    ''' Derives IsPointDetector, AirFlowPercent and the separate fault indicators from the raw
    ''' values and status bits. Returns 0 on success and -1 if any exception occurred.
    ''' </summary>
    Private Function CalculateProperties() As Int32
        Dim errProgramFault, errO2Measurement, errO2measurementDamaged, errAirflowTooLarge, errAirflowTooSmall As Boolean
        Dim errAirflowLimit, errAirflowMeasurementDamaged, errAirPressure, errProgramFaultSaved, errO2MeasurementSaved As Boolean
        Dim errO2measurementDamagedSaved, errAirflowTooLargeSaved, errAirflowTooSmallSaved, errAirflowLimitSaved As Boolean
        Dim errAirflowMeasurementDamagedSaved, errAirPressureSaved As Boolean
        Dim iReturnCode As Int32

        iReturnCode = 0
        Try
            ' Only device number 18 counts as a point detector; 17 and every other number give
            ' False.
            Select Case DeviceNumber
                '@@@ID+
                Case 17     'eRS232_ID M11HODA (modification of M02HODA)
                    IsPointDetector = False
                Case 18   'eRS232_ID HODA Punkt
                    IsPointDetector = True
                Case Else
                    IsPointDetector = False
            End Select
            '@@@ID-
            If (AirflowSetPoint + AirflowLowerLimit + AirflowUpperLimit) = 0 Then
                'defined a process to handle situations where some Devices do not provide
                'these settings
                AirFlowPercent = Single.NaN
            End If
            ' The percentage is signed and each side of the set point uses its own band. Above or
            ' at the set point, 100 means the upper limit: set point 200, upper limit 500, airflow
            ' 350 gives 150 / 300 * 100 = 50. Below it, -100 means the lower limit: lower limit
            ' 100, airflow 150 gives -50 / 100 * 100 = -50. Readings beyond a limit give values
            ' past plus or minus 100.
            If Airflow >= AirflowSetPoint Then
                ' A zero-width band would make the Single division return Infinity or NaN instead
                ' of throwing; this guard makes the result always NaN.
                If (AirflowUpperLimit - AirflowSetPoint) <> 0 Then
                    ' The Int32 differences are converted to Single before dividing, so the
                    ' division is not integer division and fractions are kept.
                    AirFlowPercent = (CSng(Airflow - AirflowSetPoint) / CSng(AirflowUpperLimit - AirflowSetPoint)) * 100.0F
                Else
                    AirFlowPercent = Single.NaN
                End If
            Else
                ' Same zero-width guard for the band below the set point.
                If (AirflowSetPoint - AirflowLowerLimit) <> 0 Then
                    AirFlowPercent = (CSng(Airflow - AirflowSetPoint) / CSng(AirflowSetPoint - AirflowLowerLimit)) * 100.0F
                Else
                    AirFlowPercent = Single.NaN
                End If
            End If
            ' Each indicator starts as the local default False and is set only by its bit, so a
            ' bit that has been cleared also clears its property on this call. Bits 6, 7 and 10 to
            ' 15 are not mapped to any indicator.
            If mErrorFlagsCom(0) Then
                errAirflowTooLarge = True
            End If
            If mErrorFlagsCom(1) Then
                errAirflowTooSmall = True
            End If
            If mErrorFlagsCom(2) Then
                errProgramFault = True
            End If
            If mErrorFlagsCom(3) Then
                errAirPressure = True
            End If
            If mErrorFlagsCom(4) Then
                errAirflowLimit = True
            End If
            If mErrorFlagsCom(5) Then
                errAirflowMeasurementDamaged = True
            End If
            ' Bits 8 and 9 carry the O2 measurement faults; bits 0 to 5 carry the airflow, program
            ' and air pressure faults.
            If mErrorFlagsCom(8) Then
                errO2Measurement = True
            End If
            If mErrorFlagsCom(9) Then
                errO2measurementDamaged = True
            End If

            ' The stored bits use the same positions as the current bits, so each ...Saved
            ' indicator matches the current indicator of the same bit.
            If mErrorFlagsSavedCom(0) Then
                errAirflowTooLargeSaved = True
            End If
            If mErrorFlagsSavedCom(1) Then
                errAirflowTooSmallSaved = True
            End If
            If mErrorFlagsSavedCom(2) Then
                errProgramFaultSaved = True
            End If
            If mErrorFlagsSavedCom(3) Then
                errAirPressureSaved = True
            End If
            If mErrorFlagsSavedCom(4) Then
                errAirflowLimitSaved = True
            End If
            If mErrorFlagsSavedCom(5) Then
                errAirflowMeasurementDamagedSaved = True
            End If
            If mErrorFlagsSavedCom(8) Then
                errO2MeasurementSaved = True
            End If
            If mErrorFlagsSavedCom(9) Then
                errO2measurementDamagedSaved = True
            End If

            ' All bits are read into locals first and the properties are written together
            ' afterwards, so if reading throws, none of the fault properties change.
            ' AirFlowPercent and IsPointDetector may still have been updated before that point.
            Me.ErrProgramFault = errProgramFault
            Me.ErrO2Measurement = errO2Measurement
            Me.ErrO2measurementDamaged = errO2measurementDamaged
            Me.ErrAirflowTooLarge = errAirflowTooLarge
            Me.ErrAirflowTooSmall = errAirflowTooSmall
            Me.ErrAirflowLimit = errAirflowLimit
            Me.ErrAirflowMeasurementDamaged = errAirflowMeasurementDamaged
            Me.ErrAirPressure = errAirPressure

            Me.ErrProgramFaultSaved = errProgramFaultSaved
            Me.ErrO2MeasurementSaved = errO2MeasurementSaved
            Me.ErrO2measurementDamagedSaved = errO2measurementDamagedSaved
            Me.ErrAirflowTooLargeSaved = errAirflowTooLargeSaved
            Me.ErrAirflowTooSmallSaved = errAirflowTooSmallSaved
            Me.ErrAirflowLimitSaved = errAirflowLimitSaved
            Me.ErrAirflowMeasurementDamagedSaved = errAirflowMeasurementDamagedSaved
            Me.ErrAirPressureSaved = errAirPressureSaved
        Catch ex As Exception
            ' Any exception is turned into -1; the exception itself is not kept.
            iReturnCode = -1
        End Try
        Return iReturnCode
    End Function

#End Region


End Class
