Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Public Class clsM01HTPSData

#Region "Private Members"

    ' Identification data
    Private mDeviceNumber As Byte
    Private mDeviceName As String = "DeviceName"
    Private mDeviceType As String = "DeviceType"
    Private mDeviceSaveName As String = "SaveName"
    Private mDeviceTimeStamp As Date

    ' Device data (to be read with comm function)
    Private maDeviceData() As Byte

    ' The following are derived parameters (calculated in CalculateProperties)
    Private mSerialNumber As UInt32
    Private mSoftwareNumber As Byte
    Private mSoftwareVariant As Byte
    Private mSoftwareVersion As Byte
    Private mSoftware As String
    Private mSmokeLevelCounts As Int32
    Private mSmokeLevelAlarmCounts As Int32
    Private mSensitivity As Int32
    Private mAirflow As Int32
    Private mAirflowSetPoint As Int32
    Private mAirflowLowerLimit As Int32
    Private mAirflowUpperLimit As Int32
    Private mTemperature As Single
    Private mChamberValue As Int32
    Private mChamberSetPoint As Int32
    Private mChamberLowerLimit As Int32
    Private mChamberUpperLimit As Int32

    ''' <summary>
    ''' Ten switches, indices 0 to 9.
    ''' </summary>
    Private mDIL(9) As Boolean
    Private mAlarmDelay As Byte
    Private mFaultDelay As Int32

    ''' <summary>
    ''' Thirty-two flags, indices 0 to 31. Both flag arrays are read up to index 31 in
    ''' CalculateProperties.
    ''' </summary>
    Private mErrorFlags(31) As Boolean
    Private mErrorFlagsSaved(31) As Boolean
    Private mLEDPower As Int32
    Private mLEDFault As Int32
    Private mRelay1Fault As Int32
    Private mRelay2Alarm As Int32

    Private mHasAirFlow As Boolean
    Private mHasSmoke As Boolean
    Private mHasDetectorState As Boolean
    Private mHasLogicSens As Boolean

    ''' <summary>
    ''' NaN when SmokeLevelAlarmCounts is 0.
    ''' </summary>
    Private mSmokeLevelPercentMeter As Single ' Current Smoke Level Percent (for meter display); if no meter, smoke level threshold could be used
    ''' <summary>
    ''' NaN when the limit on the side of the set point being used equals the set point.
    ''' </summary>
    Private mAirFlowPercent As Single ' Current Airflow Percent (if the AF = set AF, the percent value is 0%)
    Private mDetectorStatePercent As Single ' As seen on the multimeter screen
    Private mDetectorStatePercentAbsolute As Single ' Absolute value of the multimeter reading
    Private mSmokeLevelBargraph As Single ' Smoke Level in Percent (seen in Bargraph display)
    Private mLEDAlarm As Int32


    ' Program and detector faults, air pressure Warnings.
    Private mErrProgramFault As Boolean
    Private mErrDetectorFault As Boolean
    Private mErrDetectorDusty As Boolean
    Private mErrAirflowLimit As Boolean
    Private mErrAirPressure As Boolean
    Private mErrProgramFaultSaved As Boolean
    Private mErrDetectorFaultSaved As Boolean
    Private mErrDetectorDustySaved As Boolean
    Private mErrAirflowLimitSaved As Boolean
    Private mErrAirPressureSaved As Boolean

    ' Status flags ( not stored to database), needed at runtime to reset devices if air flow is too small or too strong.
    Private mStatusAirflowTooLarge As Boolean
    Private mStatusAirflowTooSmall As Boolean


#End Region


#Region "Friend Methods"
    ''' <summary>
    ''' Decodes one stamped status telegram of device 1 or 26 and then runs CalculateProperties.
    ''' Returns 0 for a valid telegram, -1 otherwise (the display shows any non-zero result as
    ''' invalid). DeviceNumber and DeviceData are set first, whatever the result.
    ''' Frame: 02, L = 48, payload aData(2..49), time stamp aData(50..56), sum aData(57..58), so the
    ''' stamped telegram has UBound 58. Payload layout (this module's choice; multi-byte fields
    ''' little-endian like the detector blocks of M06HTTS), p = 2:
    '''   p+0       device number (1, 26)
    '''   p+1..4    serial number (UInt32)
    '''   p+5       software number, p+6 variant, p+7 version
    '''   p+8..9    smoke level counts, p+10..11 smoke alarm counts
    '''   p+12..13  sensitivity in 0.001 %/m (500 = 0.500 %/m, 0 = no smoke detection)
    '''   p+14..15  airflow counts, p+16..17 set point, p+18..19 lower limit, p+20..21 upper limit
    '''   p+22..23  chamber counts, p+24..25 set point, p+26..27 lower limit, p+28..29 upper limit
    '''   p+30, p+31 temperature: whole degrees + p+31 / 256 - 100 (125, 128 = 25.5 degC)
    '''   p+32..33  DIL switches, bit n = DIL n (0..9)
    '''   p+34      alarm delay (shown with the unit s), p+35..36 fault delay in s (UInt16)
    '''   p+37..40  error flags active, p+41..44 saved (UInt32, bit n = flag n)
    '''   p+45      LED power (1 on, 0 blinking), p+46 LED fault (0 off, 1 or 2 blinking, 3 on)
    '''   p+47      relays: bit 0 relay 1 fault (1 = normal, 0 = fault), bit 1 relay 2 alarm (1 = alarm)
    ''' Invalid: no array, another start byte, length byte or size, or a failing calculation.
    ''' </summary>
    Friend Function DataDecoder(ByVal aData() As Byte) As Integer
        Const p As Integer = 2

        Try
            DeviceData = aData
            DeviceNumber = aData(p)
            If aData(0) <> 2 Or aData(1) <> 48 Or aData.GetUpperBound(0) <> 58 Then Return -1

            SerialNumber = BitConverter.ToUInt32(aData, p + 1)
            SoftwareNumber = aData(p + 5)
            SoftwareVariant = aData(p + 6)
            SoftwareVersion = aData(p + 7)
            Software = Format(SoftwareNumber, "#0000") & "." & Format(SoftwareVariant, "#00") & "." & Format(SoftwareVersion, "#000")

            SmokeLevelCounts = BitConverter.ToUInt16(aData, p + 8)
            SmokeLevelAlarmCounts = BitConverter.ToUInt16(aData, p + 10)
            Sensitivity = BitConverter.ToUInt16(aData, p + 12)
            Airflow = BitConverter.ToUInt16(aData, p + 14)
            AirflowSetPoint = BitConverter.ToUInt16(aData, p + 16)
            AirflowLowerLimit = BitConverter.ToUInt16(aData, p + 18)
            AirflowUpperLimit = BitConverter.ToUInt16(aData, p + 20)
            ChamberValue = BitConverter.ToUInt16(aData, p + 22)
            ChamberSetPoint = BitConverter.ToUInt16(aData, p + 24)
            ChamberLowerLimit = BitConverter.ToUInt16(aData, p + 26)
            ChamberUpperLimit = BitConverter.ToUInt16(aData, p + 28)
            Temperature = CSng(aData(p + 30)) + CSng(aData(p + 31)) / 256.0F - 100.0F

            For i As Integer = 0 To 9
                DIL(i) = ((BitConverter.ToUInt16(aData, p + 32) >> i) And 1US) = 1US
            Next
            AlarmDelay = aData(p + 34)
            FaultDelay = BitConverter.ToUInt16(aData, p + 35)

            For i As Integer = 0 To 31
                ErrorFlags(i) = ((BitConverter.ToUInt32(aData, p + 37) >> i) And 1UI) = 1UI
                ErrorFlagsSaved(i) = ((BitConverter.ToUInt32(aData, p + 41) >> i) And 1UI) = 1UI
            Next

            LEDPower = aData(p + 45)
            LEDFault = aData(p + 46)
            Relay1Fault = aData(p + 47) And 1
            Relay2Alarm = (aData(p + 47) >> 1) And 1

            Return CalculateProperties()
        Catch ex As Exception
            Return -1
        End Try
    End Function
#End Region


#Region "Private Methods"
    ''' <summary>
    ''' Derives the Has* capability flags, percent values, LEDAlarm, fault and warning flags and
    ''' status flags from the raw properties. Returns 0 on success and -1 if anything threw. The raw
    ''' properties must be filled before calling, because every result here is read from them.
    ''' </summary>
    Private Function CalculateProperties() As Int32

        Dim GotProgramFault As Boolean
        Dim GotDetectorFault As Boolean
        Dim GotDetectorDusty As Boolean
        Dim GotAirflowLimit As Boolean
        Dim GotAirPressure As Boolean

        Dim GotProgramFaultSaved As Boolean
        Dim GotDetectorFaultSaved As Boolean
        Dim GotDetectorDustySaved As Boolean
        Dim GotAirflowLimitSaved As Boolean
        Dim GotAirPressureSaved As Boolean

        CalculateProperties = 0


        Try

            ' NOTE: As the M01HTPS may be configured with various DIL switches as well as software
            '       we need to check its software version to know which properties are supported on 
            '       the device at hand ...
            '       ATTENTION: HasAirFlow, HasSmoke, HasDetectorState and HasLogicSens should be determined only here
            Select Case (AirflowSetPoint + AirflowLowerLimit + AirflowUpperLimit)
                Case 0
                    HasAirFlow = False
                Case Else
                    ' The following models made in 2007 return real airflow values but no airflow settings - in this case do not alter the values!
                    Select Case SoftwareVariant
                        ' These variants keep HasAirFlow False even when airflow settings are
                        ' non-zero, so their airflow readings are never offered as a feature.
                        Case 3, 4, 21, 22 ' IRNF4-15 optical only devices (IRND3.15K1 0 1 1)
                            HasAirFlow = False ' Rest value reads 28000: HasAirFlow remains false
                        Case Else
                            HasAirFlow = True
                    End Select
            End Select

            If Sensitivity = 0 Then
                HasSmoke = False
            Else
                HasSmoke = True
            End If

            If ChamberSetPoint + ChamberLowerLimit + ChamberUpperLimit = 0 Then
                HasDetectorState = False
            Else
                HasDetectorState = True
            End If

            ' Power board: Till the end of 2013 all but one (IFND) board had a kind of one logic sensitivity
            ' - but this should not be used here!
            Select Case SoftwareVariant
                Case 2
                    HasLogicSens = False
                Case 4
                    HasLogicSens = False
                Case 6
                    HasLogicSens = False
                Case 8
                    HasLogicSens = False
                Case 10
                    HasLogicSens = False
                Case 12
                    HasLogicSens = False
                Case 14
                    HasLogicSens = False
                Case 16
                    HasLogicSens = False
                Case 18
                    HasLogicSens = False
                Case 20
                    HasLogicSens = False
                Case 22
                    HasLogicSens = False
                Case Else
                    HasLogicSens = True
            End Select

            ' Calculate derived levels

            ' 1) Smoke level (Smoke Percent Meter)
            ' Range: Sensitivity (in sensitivity units)
            If SmokeLevelAlarmCounts <> 0 Then
                ' The counts ratio is scaled by Sensitivity / 1000. For example, 500 counts
                ' against a 1000-count threshold with Sensitivity 2000 gives 0.5 * 2000 / 1000 =
                ' 1.0. The value is not clamped.
                mSmokeLevelPercentMeter = CType(SmokeLevelCounts, Single) / CType(SmokeLevelAlarmCounts, Single) * Sensitivity / 1000
            Else
                mSmokeLevelPercentMeter = Single.NaN
            End If


            ' 1.1) Smoke level (Bargraph)
            ' Range: 0%-100%
            If SmokeLevelAlarmCounts <> 0 Then
                ' 500 counts against a 1000-count threshold gives 50%. At or above the threshold
                ' it reaches or exceeds 100%, because there is no upper clamp.
                mSmokeLevelBargraph = CType(SmokeLevelCounts, Single) / CType(SmokeLevelAlarmCounts, Single) * 100
            Else
                mSmokeLevelBargraph = Single.NaN
            End If


            '2) Airflow Percent
            ' Beginnt  100 abzufallen (und unter 100 zu sein) wenn die Luft ein bißchen schwächer blasst.
            ' Setpoint 1000 counts: Bereiche: unten: 750 - 1000 und oben: 1000-1150 counts ergibt: 100%, 0% bis -25% oder 0% bis 16% (als Prozent angezeigt)
            If Airflow >= AirflowSetPoint Then
                ' NaN instead of a division by zero when the upper limit equals the set point.
                ' Only the side of the scale the current reading is on is checked.
                If (AirflowUpperLimit - AirflowSetPoint) <> 0 Then
                    mAirFlowPercent = CType(Airflow - AirflowSetPoint, Single) / CType(AirflowUpperLimit - AirflowSetPoint, Single) * 100
                Else
                    mAirFlowPercent = Single.NaN
                End If
            Else
                If (AirflowSetPoint - AirflowLowerLimit) <> 0 Then
                    mAirFlowPercent = CType(Airflow - AirflowSetPoint, Single) / CType(AirflowSetPoint - AirflowLowerLimit, Single) * 100
                Else
                    mAirFlowPercent = Single.NaN
                End If
            End If


            ' 3) Detector state (Chamber value)
            ' 3.1) Detector State Percent (as appears the percent value on the screen of the multimeter)
            '      ChamberUpperLimit to 0% (>= set point),  0% to ChamberLowerLimit (< set point)
            '      Multimeter screen need to be in "Mr. Percent" view and "%" mode to follow this formula
            If ChamberValue >= ChamberSetPoint Then
                If (ChamberUpperLimit - ChamberSetPoint) <> 0 Then
                    mDetectorStatePercent = CType(ChamberValue - ChamberSetPoint, Single) / CType(ChamberUpperLimit - ChamberSetPoint, Single) * 100
                    mDetectorStatePercentAbsolute = mDetectorStatePercent
                Else
                    mDetectorStatePercent = Single.NaN
                    mDetectorStatePercentAbsolute = Single.NaN
                End If
            Else
                If (ChamberSetPoint - ChamberLowerLimit) <> 0 Then
                    mDetectorStatePercent = CType(ChamberValue - ChamberSetPoint, Single) / CType(ChamberSetPoint - ChamberLowerLimit, Single) * 100
                    ' Below the set point the signed percent is negative, so it is flipped here.
                    ' The absolute value is therefore never negative unless it is NaN.
                    mDetectorStatePercentAbsolute = mDetectorStatePercent * -1
                Else
                    mDetectorStatePercent = Single.NaN
                    mDetectorStatePercentAbsolute = Single.NaN
                End If
            End If

            ' Check for smoke alarm (traditional or dustymode)
            If Relay2Alarm = 1 Then
                LEDAlarm = 3
            Else
                ' Note: In some devices relay2alarm is always 0, so the following query for smokelevelcounts line is redundant, but anyway
                If SmokeLevelAlarmCounts <> 0 AndAlso SmokeLevelCounts >= SmokeLevelAlarmCounts Then
                    LEDAlarm = 2
                Else
                    LEDAlarm = 0
                End If
            End If

            ' Error Fault or Error Warning present ?
            ' NOTE: Error handling has been changed according to the board output after 19.08.2013
            '       Even to the number of fault and warning boolean flags (E.g. IFND or IRT with 22 and 32 flags)

            If ErrorFlags(0) Then GotProgramFault = True ' Software overflow
            If ErrorFlags(2) Then GotProgramFault = True ' Power supply 1
            If ErrorFlags(3) Then GotProgramFault = True ' Power supply 2
            If ErrorFlags(4) Then GotProgramFault = True ' Chamber value low
            ' Fault flag 5 not used
            For p As Integer = 7 To 15
                If ErrorFlags(p) Then GotDetectorFault = True
            Next p
            ' Flag 22 must accompany flags 16, 20 and 21, flag 23 must accompany 17 and 18, and
            ' flag 31 must accompany 24, 25 and 26. Without its companion, each of these flags
            ' counts for nothing.
            If ErrorFlags(16) And ErrorFlags(22) Then GotDetectorFault = True ' No IR - Fault
            If ErrorFlags(20) And ErrorFlags(22) Then GotDetectorFault = True ' No op LED - Fault
            If ErrorFlags(21) And ErrorFlags(22) Then GotDetectorFault = True ' No IR response - Fault
            If ErrorFlags(17) And ErrorFlags(23) Then GotDetectorFault = True ' Stuff into chamber

            If ErrorFlags(24) And ErrorFlags(31) Then GotDetectorFault = True ' IR Drift! - Fault
            If ErrorFlags(25) And ErrorFlags(31) Then GotDetectorFault = True ' IR Alarm LED faulty - Fault

            ' Warnings:
            If ErrorFlags(18) And ErrorFlags(23) Then GotDetectorDusty = True ' Dusty - Warning

            If ErrorFlags(30) Then GotAirflowLimit = True ' Smoke value can not be reached (about 5 days)

            If ErrorFlags(26) And ErrorFlags(31) Then GotAirPressure = True ' Low air pressure - Warning

            ' The properties are assigned after all checks, so a flag that has cleared on the
            ' device is also cleared here rather than left latched.
            ErrProgramFault = GotProgramFault
            ErrDetectorFault = GotDetectorFault
            ErrDetectorDusty = GotDetectorDusty
            ErrAirflowLimit = GotAirflowLimit
            ErrAirPressure = GotAirPressure

            ' Saved (pressed) error bits section

            If ErrorFlagsSaved(0) Then GotProgramFaultSaved = True ' Software overflow
            If ErrorFlagsSaved(2) Then GotProgramFaultSaved = True ' Power supply 1
            If ErrorFlagsSaved(3) Then GotProgramFaultSaved = True ' Power supply 2
            If ErrorFlagsSaved(4) Then GotProgramFaultSaved = True ' Chamber value low
            ' Fault flag 5 not used
            For p As Integer = 7 To 15
                If ErrorFlagsSaved(p) Then GotDetectorFaultSaved = True
            Next p
            If ErrorFlagsSaved(16) And ErrorFlagsSaved(22) Then GotDetectorFaultSaved = True ' No IR - Fault
            If ErrorFlagsSaved(20) And ErrorFlagsSaved(22) Then GotDetectorFaultSaved = True ' No op LED - Fault
            If ErrorFlagsSaved(21) And ErrorFlagsSaved(22) Then GotDetectorFaultSaved = True ' No IR response - Fault
            If ErrorFlagsSaved(17) And ErrorFlagsSaved(23) Then GotDetectorFaultSaved = True ' Stuff into chamber

            If ErrorFlagsSaved(24) And ErrorFlagsSaved(31) Then GotDetectorFaultSaved = True ' IR Drift! - Fault
            If ErrorFlagsSaved(25) And ErrorFlagsSaved(31) Then GotDetectorFaultSaved = True ' IR Alarm LED faulty - Fault

            ' Warnings:
            If ErrorFlagsSaved(18) And ErrorFlagsSaved(23) Then GotDetectorDustySaved = True ' Dusty - Warning

            If ErrorFlagsSaved(30) Then GotAirflowLimitSaved = True ' Smoke value can not be reached (about 5 days)

            If ErrorFlagsSaved(26) And ErrorFlagsSaved(31) Then GotAirPressureSaved = True ' Low air pressure - Warning

            ErrProgramFaultSaved = GotProgramFaultSaved
            ErrDetectorFaultSaved = GotDetectorFaultSaved
            ErrDetectorDustySaved = GotDetectorDustySaved
            ErrAirflowLimitSaved = GotAirflowLimitSaved
            ErrAirPressureSaved = GotAirPressureSaved

            ' Status flags
            If Single.IsNaN(AirFlowPercent) = False Then
                ' A fault is only reported once the percent is past the limit and LEDFault is
                ' above zero. Exceeding the scale alone, for example 120% with LEDFault 0, leaves
                ' the flag False.
                If AirFlowPercent > 99.9 And LEDFault > 0 Then
                    StatusAirflowTooLarge = True
                Else
                    StatusAirflowTooLarge = False
                End If

                If AirFlowPercent < -99.9 And LEDFault > 0 Then
                    StatusAirflowTooSmall = True
                Else
                    StatusAirflowTooSmall = False
                End If
            End If

        Catch ex As Exception
            ' Any exception ends the calculation with -1. Everything assigned before the failing
            ' step keeps its new value and everything after keeps the value from the previous
            ' call, so the derived properties can then be a mix of two readings.
            CalculateProperties = -1
        End Try

    End Function

#End Region


#Region "Internal Properties"

    ' Device Number as configured on the device and rotary switch
    Friend Property DeviceNumber() As Byte
        Get
            Return mDeviceNumber
        End Get
        Set(ByVal value As Byte)
            mDeviceNumber = value
        End Set
    End Property

    ' Device Name as configured on the RS2000 controller
    Friend Property DeviceName() As String
        Get
            Return mDeviceName
        End Get
        Set(ByVal value As String)
            mDeviceName = value
        End Set
    End Property

    ' Device Type as configured on the RS2000 controller
    Friend Property DeviceType() As String
        Get
            Return mDeviceType
        End Get
        Set(ByVal value As String)
            mDeviceType = value
        End Set
    End Property

    ' Device SaveName as configured on the RS2000 controller
    Friend Property DeviceSaveName() As String
        Get
            Return mDeviceSaveName
        End Get
        Set(ByVal value As String)
            mDeviceSaveName = value
        End Set
    End Property

    ' Device Time Stamp
    Friend Property DeviceTimeStamp() As Date
        Get
            Return mDeviceTimeStamp
        End Get
        Set(ByVal value As Date)
            mDeviceTimeStamp = value
        End Set
    End Property

    ' Device Data Array
    Friend Property DeviceData() As Byte()
        Get
            Return maDeviceData
        End Get
        Private Set(ByVal value As Byte())
            maDeviceData = value
        End Set
    End Property

    ' Device Serial Number
    Friend Property SerialNumber() As UInt32
        Get
            Return mSerialNumber
        End Get
        Private Set(ByVal value As UInt32)
            mSerialNumber = value
        End Set
    End Property

    ' Device Software Number
    Friend Property SoftwareNumber() As Byte
        Get
            Return mSoftwareNumber
        End Get
        Private Set(ByVal value As Byte)
            mSoftwareNumber = value
        End Set
    End Property

    ' Device Software Variant
    Friend Property SoftwareVariant() As Byte
        Get
            Return mSoftwareVariant
        End Get
        Private Set(ByVal value As Byte)
            mSoftwareVariant = value
        End Set
    End Property

    ' Device Software Version
    Friend Property SoftwareVersion() As Byte
        Get
            Return mSoftwareVersion
        End Get
        Private Set(ByVal value As Byte)
            mSoftwareVersion = value
        End Set
    End Property

    ' Device Software
    Friend Property Software() As String
        Get
            Return mSoftware
        End Get
        Private Set(ByVal value As String)
            mSoftware = value
        End Set
    End Property

    ' Device Smoke Level in counts
    Friend Property SmokeLevelCounts() As Int32
        Get
            Return mSmokeLevelCounts
        End Get
        Private Set(ByVal value As Int32)
            mSmokeLevelCounts = value
        End Set
    End Property

    ' Device Smoke Level threshold (to trigger alarm) in counts
    Friend Property SmokeLevelAlarmCounts() As Int32
        Get
            Return mSmokeLevelAlarmCounts
        End Get
        Private Set(ByVal value As Int32)
            mSmokeLevelAlarmCounts = value
        End Set
    End Property

    ' Device Sensitivity
    Friend Property Sensitivity() As Int32
        Get
            Return mSensitivity
        End Get
        Private Set(ByVal value As Int32)
            mSensitivity = value
        End Set
    End Property

    ' Device Airflow in counts
    Friend Property Airflow() As Int32
        Get
            Return mAirflow
        End Get
        Private Set(ByVal value As Int32)
            mAirflow = value
        End Set
    End Property

    ' Device Airflow Set Point in counts
    Friend Property AirflowSetPoint() As Int32
        Get
            Return mAirflowSetPoint
        End Get
        Private Set(ByVal value As Int32)
            mAirflowSetPoint = value
        End Set
    End Property

    ' Device Airflow Lower Limit in counts
    Friend Property AirflowLowerLimit() As Int32
        Get
            Return mAirflowLowerLimit
        End Get
        Private Set(ByVal value As Int32)
            mAirflowLowerLimit = value
        End Set
    End Property

    ' Device Airflow Upper Limit in counts
    Friend Property AirflowUpperLimit() As Int32
        Get
            Return mAirflowUpperLimit
        End Get
        Private Set(ByVal value As Int32)
            mAirflowUpperLimit = value
        End Set
    End Property

    ' Device Temperature
    Friend Property Temperature() As Single
        Get
            Return mTemperature
        End Get
        Private Set(ByVal value As Single)
            mTemperature = value
        End Set
    End Property

    ' Chamber Value (IR Lightning) in counts
    Friend Property ChamberValue() As Int32
        Get
            Return mChamberValue
        End Get
        Private Set(ByVal value As Int32)
            mChamberValue = value
        End Set
    End Property

    ' Chamber Value (IR Lightning) Set Point in counts
    Friend Property ChamberSetPoint() As Int32
        Get
            Return mChamberSetPoint
        End Get
        Private Set(ByVal value As Int32)
            mChamberSetPoint = value
        End Set
    End Property

    ' Chamber Value (IR Lightning) Lower Limit in counts
    Friend Property ChamberLowerLimit() As Int32
        Get
            Return mChamberLowerLimit
        End Get
        Private Set(ByVal value As Int32)
            mChamberLowerLimit = value
        End Set
    End Property

    ' Chamber Value (IR Lightning) Upper Limit in counts
    Friend Property ChamberUpperLimit() As Int32
        Get
            Return mChamberUpperLimit
        End Get
        Private Set(ByVal value As Int32)
            mChamberUpperLimit = value
        End Set
    End Property

    ' DIL switches
    Default Friend Property DIL(ByVal iIndex As Integer) As Boolean
        Get
            Return mDIL(iIndex)
        End Get
        Set(ByVal value As Boolean)
            mDIL(iIndex) = value
        End Set
    End Property

    ' Alarm Delay (1 tick = 500 ms)
    Friend Property AlarmDelay() As Byte
        Get
            Return mAlarmDelay
        End Get
        Private Set(ByVal value As Byte)
            mAlarmDelay = value
        End Set
    End Property

    ' Fault Delay (ticks)
    Friend Property FaultDelay() As Int32
        Get
            Return mFaultDelay
        End Get
        Private Set(ByVal value As Int32)
            mFaultDelay = value
        End Set
    End Property

    ' Error Flags
    Friend Property ErrorFlags(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrorFlags(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlags(iIndex) = value
        End Set
    End Property

    ' Error Flags Saved
    Friend Property ErrorFlagsSaved(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrorFlagsSaved(iIndex)
        End Get
        Private Set(ByVal value As Boolean)
            mErrorFlagsSaved(iIndex) = value
        End Set
    End Property

    ' LED Power Level (in percent)
    Friend Property LEDPower() As Int32
        Get
            Return mLEDPower
        End Get
        Private Set(ByVal value As Int32)
            mLEDPower = value
        End Set
    End Property

    ' LED Fault Counter
    Friend Property LEDFault() As Int32
        Get
            Return mLEDFault
        End Get
        Private Set(ByVal value As Int32)
            mLEDFault = value
        End Set
    End Property

    ' Relay 1 Fault/Warning Counter
    Friend Property Relay1Fault() As Int32
        Get
            Return mRelay1Fault
        End Get
        Private Set(ByVal value As Int32)
            mRelay1Fault = value
        End Set
    End Property

    ' Relay 2 Alarm Counter
    Friend Property Relay2Alarm() As Int32
        Get
            Return mRelay2Alarm
        End Get
        Private Set(ByVal value As Int32)
            mRelay2Alarm = value
        End Set
    End Property

    ''' <summary>
    ''' Set only in CalculateProperties and False until that has run.
    ''' </summary>
    Friend Property HasAirFlow() As Boolean
        Get
            Return mHasAirFlow
        End Get
        Private Set(ByVal value As Boolean)
            mHasAirFlow = value
        End Set
    End Property

    Friend Property HasSmoke() As Boolean
        Get
            Return mHasSmoke
        End Get
        Private Set(ByVal value As Boolean)
            mHasSmoke = value
        End Set
    End Property

    Friend Property HasDetectorState() As Boolean
        Get
            Return mHasDetectorState
        End Get
        Private Set(ByVal value As Boolean)
            mHasDetectorState = value
        End Set
    End Property

    Friend Property HasLogicSens() As Boolean
        Get
            Return mHasLogicSens
        End Get
        Private Set(ByVal value As Boolean)
            mHasLogicSens = value
        End Set
    End Property

    ' Smoke Percent Meter
    Friend Property SmokeLevelPercentMeter() As Single
        Get
            Return mSmokeLevelPercentMeter
        End Get
        Private Set(ByVal value As Single)
            mSmokeLevelPercentMeter = value
        End Set
    End Property

    ' Airflow Percent
    Friend Property AirFlowPercent() As Single
        Get
            Return mAirFlowPercent
        End Get
        Private Set(ByVal value As Single)
            mAirFlowPercent = value
        End Set
    End Property

    ' Detector State Percent
    Friend Property DetectorStatePercent() As Single
        Get
            Return mDetectorStatePercent
        End Get
        Private Set(ByVal value As Single)
            mDetectorStatePercent = value
        End Set
    End Property

    ' Detector State Percent Absolute
    Friend Property DetectorStatePercentAbsolute() As Single
        Get
            Return mDetectorStatePercentAbsolute
        End Get
        Private Set(ByVal value As Single)
            mDetectorStatePercentAbsolute = value
        End Set
    End Property

    ' Smoke Level Percent Bargraph
    Friend Property SmokeLevelBargraph() As Single
        Get
            Return mSmokeLevelBargraph
        End Get
        Private Set(ByVal value As Single)
            mSmokeLevelBargraph = value
        End Set
    End Property

    ''' <summary>
    ''' Holds 3 when Relay2Alarm is 1, 2 when the smoke counts have reached the alarm threshold, and
    ''' 0 otherwise.
    ''' </summary>
    Friend Property LEDAlarm() As Int32
        Get
            Return mLEDAlarm
        End Get
        Private Set(ByVal value As Int32)
            mLEDAlarm = value
        End Set
    End Property

    Friend Property ErrProgramFault() As Boolean
        Get
            Return mErrProgramFault
        End Get
        Private Set(ByVal value As Boolean)
            mErrProgramFault = value
        End Set
    End Property

    Friend Property ErrDetectorFault() As Boolean
        Get
            Return mErrDetectorFault
        End Get
        Private Set(ByVal value As Boolean)
            mErrDetectorFault = value
        End Set
    End Property

    Friend Property ErrDetectorDusty() As Boolean
        Get
            Return mErrDetectorDusty
        End Get
        Private Set(ByVal value As Boolean)
            mErrDetectorDusty = value
        End Set
    End Property

    Friend Property ErrAirflowLimit() As Boolean
        Get
            Return mErrAirflowLimit
        End Get
        Private Set(ByVal value As Boolean)
            mErrAirflowLimit = value
        End Set
    End Property

    Friend Property ErrAirPressure() As Boolean
        Get
            Return mErrAirPressure
        End Get
        Private Set(ByVal value As Boolean)
            mErrAirPressure = value
        End Set
    End Property

    Friend Property ErrProgramFaultSaved() As Boolean
        Get
            Return mErrProgramFaultSaved
        End Get
        Private Set(ByVal value As Boolean)
            mErrProgramFaultSaved = value
        End Set
    End Property

    Friend Property ErrDetectorFaultSaved() As Boolean
        Get
            Return mErrDetectorFaultSaved
        End Get
        Private Set(ByVal value As Boolean)
            mErrDetectorFaultSaved = value
        End Set
    End Property

    Friend Property ErrDetectorDustySaved() As Boolean
        Get
            Return mErrDetectorDustySaved
        End Get
        Private Set(ByVal value As Boolean)
            mErrDetectorDustySaved = value
        End Set
    End Property

    Friend Property ErrAirflowLimitSaved() As Boolean
        Get
            Return mErrAirflowLimitSaved
        End Get
        Private Set(ByVal value As Boolean)
            mErrAirflowLimitSaved = value
        End Set
    End Property

    Friend Property ErrAirPressureSaved() As Boolean
        Get
            Return mErrAirPressureSaved
        End Get
        Private Set(ByVal value As Boolean)
            mErrAirPressureSaved = value
        End Set
    End Property

    ' Too large air flow returns maybe negative values, then a reset must be forced!
    Friend Property StatusAirflowTooLarge() As Boolean
        Get
            Return mStatusAirflowTooLarge
        End Get
        Private Set(ByVal value As Boolean)
            mStatusAirflowTooLarge = value
        End Set
    End Property

    ' Too small air flow can return zero values, then a reset must be forced!
    Friend Property StatusAirflowTooSmall() As Boolean
        Get
            Return mStatusAirflowTooSmall
        End Get
        Private Set(ByVal value As Boolean)
            mStatusAirflowTooSmall = value
        End Set
    End Property

#End Region

End Class
