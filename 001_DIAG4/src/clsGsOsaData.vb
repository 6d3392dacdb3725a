''' <summary>
''' Decodes a fixed-layout byte frame received from a device into typed read-only properties, and
''' builds one outgoing command frame. DataDecoder is the only writer of the decoded values. It
''' reads each field at a hard-coded offset, reverses multi-byte fields through ChangeByteOrder
''' before BitConverter reads them, splits status and error bytes into 0/1 flags and bit arrays, and
''' keeps the raw frame in DeviceData. GetCmdResetMessages depends on that state: it places the last
''' decoded device number into a 6-byte frame and appends a 16-bit byte sum from SumOfBytes16, with
''' its bytes reordered the same way as decoded fields. The name, type, save-name and timestamp
''' properties are plain caller-set values that decoding never touches.
''' </summary>
Public Class clsGsOsaData
    ''' <summary>
    ''' Passed as the reorder flag at every ChangeByteOrder call. With True, every 2- and 4-byte
    ''' field is byte-reversed before BitConverter reads it, or after GetBytes writes it. With
    ''' False, all multi-byte fields would be read in host order instead.
    ''' </summary>
    Const mLBHB As Boolean = True
    Const mSTX As Byte = 2

    ''' <summary>
    ''' These placeholder strings are what the name, type and save-name properties return until a
    ''' caller assigns them.
    ''' </summary>
    Private mDeviceName As String = "DeviceName"
    Private mDeviceType As String = "DeviceType"
    Private mDeviceSaveName As String = "SaveName"
    Private mDeviceTimeStamp As Date
    ''' <summary>
    ''' Holds the last frame that decoded without an exception; it is Nothing until the first
    ''' successful DataDecoder call.
    ''' </summary>
    Private maDeviceData() As Byte
    Private mDeviveNumber As Byte
    Private mSerialNumber As UInt32
    Private mSerialNumberSensor As UInt32
    Private mManufacturingDay As Byte
    Private mManufacturingMonth As Byte
    Private mManufacturingYear As UInt16
    Private mSoftwareNumber As UInt16
    Private mSoftwareVariant As Byte
    Private mSoftwareVersion As Byte

    Private mO2Value As UInt16
    ''' <summary>
    ''' Int32 fields that receive sign-extended 16-bit reads, so their values stay within
    ''' -32768..32767.
    ''' </summary>
    Private mTemperatureSensor As Int32
    Private mMeasureBorderLow As Byte
    Private mMeasureBorderHigh As Byte
    Private mSwitchingThreshold As Byte

    Private mRuntime As UInt32
    Private mRuntimeSaved As UInt32
    Private mTemperature As Int32
    Private mStartupTime As Int16

    ''' <summary>
    ''' Each state and error flag holds 0 or 1, a single bit taken from a status byte in
    ''' DataDecoder, and reads 0 until the first decode.
    ''' </summary>
    Private mStateRelayFault As Integer
    Private mStateRelayAlarm1 As Integer
    Private mStateRelayAlarm2 As Integer
    Private mStateRelaySignal As Integer

    Private mStateLedFault As Integer
    Private mStateLedAlarm As Integer
    Private mStateLedPower As Integer

    Private mStateHardwareFault As Integer
    Private mStateCPUFault As Integer
    Private mStateResetInput As Integer
    Private mStateCalibration As Integer
    Private mStateInitialization As Integer
    Private mStateNormalOperation As Integer

    Private mErrComActO2ValueOutOfRange As Integer
    Private mErrComActO2MeasurementDefect As Integer
    Private mErrComActProgramFault As Integer
    Private mErrComActWrongSwitchBorder As Integer
    Private mErrComActCalibrationInvalid As Integer
    Private mErrComActVoltageOutOfRange As Integer
    Private mErrComActTemperatureOutOfRange As Integer

    Private mErrComSavO2ValueOutOfRange As Integer
    Private mErrComSavO2MeasurementDefect As Integer
    Private mErrComSavProgramFault As Integer
    Private mErrComSavWrongSwitchBorder As Integer
    Private mErrComSavCalibrationInvalid As Integer
    Private mErrComSavVoltageOutOfRange As Integer
    Private mErrComSavTemperatureOutOfRange As Integer

    ''' <summary>
    ''' An upper bound of 15 gives 16 entries, one per bit of a 2-byte word; the bound of 31 below
    ''' gives 32 entries for 4-byte words.
    ''' </summary>
    Private mErrComActBit(15) As Integer
    Private mErrComSavBit(15) As Integer

    Private mErrActBit(31) As Integer
    Private mErrSavBit(31) As Integer

    ''' <summary>
    ''' Returns 0, or -1 if anything throws, such as a Nothing array or an offset past the end.
    ''' Offsets reach 71, so the frame must hold at least 72 bytes. Properties are set in order as
    ''' the method runs. A failure part-way therefore leaves earlier fields holding new values,
    ''' later fields holding old ones, and DeviceData unchanged.
    ''' </summary>
    Friend Function DataDecoder(ByVal aData() As Byte) As Integer
        Try
            Dim iIndex As Integer

            ' Device number
            iIndex = 2
            ' Bytes 0 and 1 are not read; decoding starts with the device number at offset 2.
            DeviceNumber = aData(iIndex)

            ' Serial number
            iIndex = 3
            ' ChangeByteOrder returns a full-length copy with these bytes reversed, so
            ' BitConverter still reads at iIndex. On a little-endian host the first byte becomes
            ' the most significant, e.g. bytes 00 00 01 02 at offsets 3..6 give 258.
            SerialNumber = BitConverter.ToUInt32(ChangeByteOrder(aData, iIndex, mLBHB, 4), iIndex)
            iIndex = 7
            SerialNumberSensor = BitConverter.ToUInt32(ChangeByteOrder(aData, iIndex, mLBHB, 4), iIndex)
            iIndex = 11
            ManufacturingDay = aData(iIndex)
            iIndex = 12
            ManufacturingMonth = aData(iIndex)
            iIndex = 13
            ManufacturingYear = BitConverter.ToUInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex)
            iIndex = 15
            SoftwareNumber = BitConverter.ToUInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex)
            iIndex = 17
            SoftwareVariant = aData(iIndex)
            iIndex = 18
            SoftwareVersion = aData(iIndex)

            ' O2 value
            iIndex = 19
            ' Example: bytes 0x01 0x90 at offsets 19 and 20 yield 0x0190 = 400 on a little-endian
            ' host.
            O2Value = BitConverter.ToUInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex)
            iIndex = 70
            ' Read from offsets 70-71, beyond the error words, rather than next to the O2 value.
            ' ToInt16 keeps the sign, so bytes FF FE give -2 before widening to Int32.
            TemperatureSensor = BitConverter.ToInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex)
            iIndex = 39
            MeasureBorderLow = aData(iIndex)
            iIndex = 40
            MeasureBorderHigh = aData(iIndex)
            iIndex = 41
            SwitchingThreshold = aData(iIndex)

            ' Runtime, temperature, startup time
            iIndex = 42
            Runtime = BitConverter.ToUInt32(ChangeByteOrder(aData, iIndex, mLBHB, 4), iIndex)
            iIndex = 46
            RuntimeSaved = BitConverter.ToUInt32(ChangeByteOrder(aData, iIndex, mLBHB, 4), iIndex)
            iIndex = 50
            Temperature = BitConverter.ToInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex)
            iIndex = 52
            ' Read unsigned, then narrowed with CShort. With integer overflow checks on (the VB
            ' default), a raw value above 32767 throws, and the Catch turns that into a -1 return.
            StartupTime = CShort(BitConverter.ToUInt16(ChangeByteOrder(aData, iIndex, mLBHB, 2), iIndex))

            ' State messages
            iIndex = 54
            ' Each flag is bit n of byte 54, isolated by shift and mask. For example, 0x41 sets
            ' StateRelayFault (bit 0) and StateLedPower (bit 6) to 1 and the other six to 0.
            StateRelayFault = (aData(iIndex) >> 0) And 1
            StateRelayAlarm1 = (aData(iIndex) >> 1) And 1
            StateRelayAlarm2 = (aData(iIndex) >> 2) And 1
            StateRelaySignal = (aData(iIndex) >> 3) And 1
            StateLedFault = (aData(iIndex) >> 4) And 1
            StateLedAlarm = (aData(iIndex) >> 5) And 1
            StateLedPower = (aData(iIndex) >> 6) And 1
            StateHardwareFault = (aData(iIndex) >> 7) And 1

            iIndex = 55
            ' Only bits 0-4 of byte 55 are mapped; bits 5-7 have no named property.
            StateCPUFault = (aData(iIndex) >> 0) And 1
            StateResetInput = (aData(iIndex) >> 1) And 1
            StateCalibration = (aData(iIndex) >> 2) And 1
            StateInitialization = (aData(iIndex) >> 3) And 1
            StateNormalOperation = (aData(iIndex) >> 4) And 1

            ' Communication errors
            iIndex = 56
            ' Bits 0-6 of byte 56. Bit 7 and all of byte 57 appear only in ErrComActBit.
            ErrComActO2ValueOutOfRange = (aData(iIndex) >> 0) And 1
            ErrComActO2MeasurementDefect = (aData(iIndex) >> 1) And 1
            ErrComActProgramFault = (aData(iIndex) >> 2) And 1
            ErrComActWrongSwitchBorder = (aData(iIndex) >> 3) And 1
            ErrComActCalibrationInvalid = (aData(iIndex) >> 4) And 1
            ErrComActVoltageOutOfRange = (aData(iIndex) >> 5) And 1
            ErrComActTemperatureOutOfRange = (aData(iIndex) >> 6) And 1

            iIndex = 58
            ' The named flags skip byte 57 and come from byte 58, the first byte of the second
            ' 2-byte word.
            ErrComSavO2ValueOutOfRange = (aData(iIndex) >> 0) And 1
            ErrComSavO2MeasurementDefect = (aData(iIndex) >> 1) And 1
            ErrComSavProgramFault = (aData(iIndex) >> 2) And 1
            ErrComSavWrongSwitchBorder = (aData(iIndex) >> 3) And 1
            ErrComSavCalibrationInvalid = (aData(iIndex) >> 4) And 1
            ErrComSavVoltageOutOfRange = (aData(iIndex) >> 5) And 1
            ErrComSavTemperatureOutOfRange = (aData(iIndex) >> 6) And 1

            ' Fill bits for priority communication 2 bytes from index 56
            iIndex = 56
            ' For i in 0..7, (i And 7) equals i. Each pass copies bit i of byte 56 into entry i
            ' and the same bit of byte 57 into entry i+8. For example, byte 57 = 0x05 sets entries
            ' 8 and 10 to 1. Entries 0-6 duplicate the named ErrComAct flags.
            For i = 0 To 7
                ErrComActBit(i) = (aData(iIndex) >> (i And 7)) And 1
                ErrComActBit(i + 8) = (aData(iIndex + 1) >> (i And 7)) And 1
            Next

            ' Fill bits for saving communication 2 bytes from index 58
            iIndex = 58
            For i = 0 To 7
                ErrComSavBit(i) = (aData(iIndex) >> (i And 7)) And 1
                ErrComSavBit(i + 8) = (aData(iIndex + 1) >> (i And 7)) And 1
            Next

            ' Fill bits for priority errors 4 bytes from index 60
            iIndex = 60
            ' Same scheme over four bytes: bit i of byte 60+k lands in entry i + 8*k. For example,
            ' bit 3 of byte 62 goes to ErrActBit(19).
            For i = 0 To 7
                ErrActBit(i) = (aData(iIndex) >> (i And 7)) And 1
                ErrActBit(i + 8) = (aData(iIndex + 1) >> (i And 7)) And 1
                ErrActBit(i + 16) = (aData(iIndex + 2) >> (i And 7)) And 1
                ErrActBit(i + 24) = (aData(iIndex + 3) >> (i And 7)) And 1
            Next

            ' Fill bits for saving errors 4 bytes from index 64
            iIndex = 64
            ' Bytes 64-67 fill ErrSavBit the same way, and the method returns 0 only after this
            ' last loop and the DeviceData assignment both complete.
            For i = 0 To 7
                ErrSavBit(i) = (aData(iIndex) >> (i And 7)) And 1
                ErrSavBit(i + 8) = (aData(iIndex + 1) >> (i And 7)) And 1
                ErrSavBit(i + 16) = (aData(iIndex + 2) >> (i And 7)) And 1
                ErrSavBit(i + 24) = (aData(iIndex + 3) >> (i And 7)) And 1
            Next

            ' Save data
            DeviceData = aData

            ' Return success
            Return 0

            ' Return failure
        Catch ex As Exception
            ' Every exception ends here, with no detail kept; callers see only -1.
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' With the flag set and a length of 2 or 4, returns a full-length copy of aData with the
    ''' iLength bytes from iStartIndex reversed. The caller's array is left intact, and other
    ''' offsets stay valid. With the flag False, or any other length, it returns aData itself. For
    ''' example, {A,B,C,D,E} with start 1 and length 2 gives {A,C,B,D,E}. iStartIndex + iLength - 1
    ''' must be within the array, or an IndexOutOfRangeException escapes to the caller.
    ''' </summary>
    Private Function ChangeByteOrder(ByVal aData() As Byte, ByVal iStartIndex As Integer, ByVal bLowByteHighByteOrder As Boolean, ByVal iLength As Integer) As Byte()
        If bLowByteHighByteOrder Then
            ' Sizing by the upper bound makes the copy exactly as long as aData, so Array.Copy
            ' fills it completely.
            Dim aDataTemp(aData.GetUpperBound(0)) As Byte
            Array.Copy(aData, aDataTemp, aData.Length)
            Select Case iLength
                Case 2
                    aDataTemp(iStartIndex) = aData(iStartIndex + 1)
                    aDataTemp(iStartIndex + 1) = aData(iStartIndex)
                    Return aDataTemp

                Case 4
                    aDataTemp(iStartIndex) = aData(iStartIndex + 3)
                    aDataTemp(iStartIndex + 1) = aData(iStartIndex + 2)
                    aDataTemp(iStartIndex + 2) = aData(iStartIndex + 1)
                    aDataTemp(iStartIndex + 3) = aData(iStartIndex)
                    Return aDataTemp
            End Select
        End If
        ' Default return
        Return aData
    End Function

    ''' <summary>
    ''' Adds every byte value into a 16-bit total, with no shifting or polynomial, so it is a plain
    ''' sum. An empty array gives 0. Because the loop bound is evaluated inside the Try, a Nothing
    ''' array also returns 0. If the addition overflows 65535 and throws, the Catch returns the
    ''' partial sum reached so far. Example: 02 02 01 02 00 00 sums to 7.
    ''' </summary>
    Private Function SumOfBytes16(ByVal aArray() As Byte) As UInt16
        Dim ui16CRC As UInt16 = 0
        Dim i As Integer = 0

        Try
            ' Take the entire array b(0..n-1)
            For i = 0 To aArray.GetUpperBound(0)
                ' Addition of a byte with CRC, with byte value of Array
                ui16CRC += aArray(i)

                ' Go to the next data byte
            Next

            ' End of try block
        Catch ex As Exception
        End Try
        ' Exit function with calculated CRC value
        Return ui16CRC

    End Function

    ''' <summary>
    ''' Caller-set value with a public setter, unlike the decoded properties, which DataDecoder
    ''' alone fills.
    ''' </summary>
    Friend Property DeviceName As String
        Get
            Return mDeviceName
        End Get
        Set(ByVal value As String)
            mDeviceName = value
        End Set
    End Property

    Friend Property DeviceType As String
        Get
            Return mDeviceType
        End Get
        Set(ByVal value As String)
            mDeviceType = value
        End Set
    End Property

    Friend Property DeviceSaveName As String
        Get
            Return mDeviceSaveName
        End Get
        Set(ByVal value As String)
            mDeviceSaveName = value
        End Set
    End Property

    Friend Property DeviceTimeStamp As Date
        Get
            Return mDeviceTimeStamp
        End Get
        Set(ByVal value As Date)
            mDeviceTimeStamp = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same array instance passed to the last successful DataDecoder call, so later
    ''' writes to that array by the caller show through here.
    ''' </summary>
    Friend Property DeviceData As Byte()
        Get
            Return maDeviceData
        End Get
        Private Set(ByVal value As Byte())
            maDeviceData = value
        End Set
    End Property

    ' Device general
    Friend Property DeviceNumber As Byte
        Get
            Return mDeviveNumber
        End Get
        Private Set(ByVal value As Byte)
            mDeviveNumber = value
        End Set
    End Property


    ''' <summary>
    ''' This and the following decoded properties have Private Set, so only DataDecoder changes
    ''' them; before any decode, they read as 0.
    ''' </summary>
    Friend Property SerialNumber As UInt32
        Get
            Return mSerialNumber
        End Get
        Private Set(ByVal value As UInt32)
            mSerialNumber = value
        End Set
    End Property

    Friend Property SerialNumberSensor As UInt32
        Get
            Return mSerialNumberSensor
        End Get
        Private Set(ByVal value As UInt32)
            mSerialNumberSensor = value
        End Set
    End Property


    Friend Property ManufacturingDay As Byte
        Get
            Return mManufacturingDay
        End Get
        Private Set(ByVal value As Byte)
            mManufacturingDay = value
        End Set
    End Property

    Friend Property ManufacturingMonth As Byte
        Get
            Return mManufacturingMonth
        End Get
        Private Set(ByVal value As Byte)
            mManufacturingMonth = value
        End Set
    End Property

    Friend Property ManufacturingYear As UInt16
        Get
            Return mManufacturingYear
        End Get
        Private Set(ByVal value As UInt16)
            mManufacturingYear = value
        End Set
    End Property

    Friend Property SoftwareNumber As UInt16
        Get
            Return mSoftwareNumber
        End Get
        Private Set(ByVal value As UInt16)
            mSoftwareNumber = value
        End Set
    End Property

    Friend Property SoftwareVariant As Byte
        Get
            Return mSoftwareVariant
        End Get
        Private Set(ByVal value As Byte)
            mSoftwareVariant = value
        End Set
    End Property

    Friend Property SoftwareVersion As Byte
        Get
            Return mSoftwareVersion
        End Get
        Private Set(ByVal value As Byte)
            mSoftwareVersion = value
        End Set
    End Property

    Friend Property O2Value As UInt16
        Get
            Return mO2Value
        End Get
        Private Set(ByVal value As UInt16)
            mO2Value = value
        End Set
    End Property

    ''' <summary>
    ''' Declared Integer but filled from a signed 16-bit read at offsets 70-71.
    ''' </summary>
    Friend Property TemperatureSensor As Integer
        Get
            Return mTemperatureSensor
        End Get
        Private Set(ByVal value As Integer)
            mTemperatureSensor = value
        End Set
    End Property

    Friend Property MeasureBorderLow As Byte
        Get
            Return mMeasureBorderLow
        End Get
        Private Set(ByVal value As Byte)
            mMeasureBorderLow = value
        End Set
    End Property

    Friend Property MeasureBorderHigh As Byte
        Get
            Return mMeasureBorderHigh
        End Get
        Private Set(ByVal value As Byte)
            mMeasureBorderHigh = value
        End Set
    End Property

    Friend Property SwitchingThreshold As Byte
        Get
            Return mSwitchingThreshold
        End Get
        Private Set(ByVal value As Byte)
            mSwitchingThreshold = value
        End Set
    End Property

    Friend Property Runtime As UInt32
        Get
            Return mRuntime
        End Get
        Private Set(ByVal value As UInt32)
            mRuntime = value
        End Set
    End Property

    Friend Property RuntimeSaved As UInt32
        Get
            Return mRuntimeSaved
        End Get
        Private Set(ByVal value As UInt32)
            mRuntimeSaved = value
        End Set
    End Property

    Friend Property Temperature As Int32
        Get
            Return mTemperature
        End Get
        Private Set(ByVal value As Int32)
            mTemperature = value
        End Set
    End Property

    ''' <summary>
    ''' Signed 16-bit; see the CShort narrowing in DataDecoder for values above 32767.
    ''' </summary>
    Friend Property StartupTime As Int16
        Get
            Return mStartupTime
        End Get
        Private Set(ByVal value As Int16)
            mStartupTime = value
        End Set
    End Property

    ''' <summary>
    ''' State flags in this group come from bits 0-7 of byte 54, then bits 0-4 of byte 55.
    ''' </summary>
    Friend Property StateRelayFault As Integer
        Get
            Return mStateRelayFault
        End Get
        Private Set(ByVal value As Integer)
            mStateRelayFault = value
        End Set
    End Property

    Friend Property StateRelayAlarm1 As Integer
        Get
            Return mStateRelayAlarm1
        End Get
        Private Set(ByVal value As Integer)
            mStateRelayAlarm1 = value
        End Set
    End Property

    Friend Property StateRelayAlarm2 As Integer
        Get
            Return mStateRelayAlarm2
        End Get
        Private Set(ByVal value As Integer)
            mStateRelayAlarm2 = value
        End Set
    End Property

    Friend Property StateRelaySignal As Integer
        Get
            Return mStateRelaySignal
        End Get
        Private Set(ByVal value As Integer)
            mStateRelaySignal = value
        End Set
    End Property

    Friend Property StateLedFault As Integer
        Get
            Return mStateLedFault
        End Get
        Private Set(ByVal value As Integer)
            mStateLedFault = value
        End Set
    End Property

    Friend Property StateLedAlarm As Integer
        Get
            Return mStateLedAlarm
        End Get
        Private Set(ByVal value As Integer)
            mStateLedAlarm = value
        End Set
    End Property

    Friend Property StateLedPower As Integer
        Get
            Return mStateLedPower
        End Get
        Private Set(ByVal value As Integer)
            mStateLedPower = value
        End Set
    End Property

    Friend Property StateHardwareFault As Integer
        Get
            Return mStateHardwareFault
        End Get
        Private Set(ByVal value As Integer)
            mStateHardwareFault = value
        End Set
    End Property

    Friend Property StateCPUFault As Integer
        Get
            Return mStateCPUFault
        End Get
        Private Set(ByVal value As Integer)
            mStateCPUFault = value
        End Set
    End Property

    Friend Property StateResetInput As Integer
        Get
            Return mStateResetInput
        End Get
        Private Set(ByVal value As Integer)
            mStateResetInput = value
        End Set
    End Property

    Friend Property StateCalibration As Integer
        Get
            Return mStateCalibration
        End Get
        Private Set(ByVal value As Integer)
            mStateCalibration = value
        End Set
    End Property

    Friend Property StateInitialization As Integer
        Get
            Return mStateInitialization
        End Get
        Private Set(ByVal value As Integer)
            mStateInitialization = value
        End Set
    End Property

    Friend Property StateNormalOperation As Integer
        Get
            Return mStateNormalOperation
        End Get
        Private Set(ByVal value As Integer)
            mStateNormalOperation = value
        End Set
    End Property

    ''' <summary>
    ''' The ErrComAct flags are bits 0-6 of byte 56; the ErrComSav flags below come from byte 58.
    ''' </summary>
    Friend Property ErrComActO2ValueOutOfRange As Integer
        Get
            Return mErrComActO2ValueOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComActO2ValueOutOfRange = value
        End Set
    End Property

    Friend Property ErrComActO2MeasurementDefect As Integer
        Get
            Return mErrComActO2MeasurementDefect
        End Get
        Private Set(ByVal value As Integer)
            mErrComActO2MeasurementDefect = value
        End Set
    End Property

    Friend Property ErrComActProgramFault As Integer
        Get
            Return mErrComActProgramFault
        End Get
        Private Set(ByVal value As Integer)
            mErrComActProgramFault = value
        End Set
    End Property

    Friend Property ErrComActWrongSwitchBorder As Integer
        Get
            Return mErrComActWrongSwitchBorder
        End Get
        Private Set(ByVal value As Integer)
            mErrComActWrongSwitchBorder = value
        End Set
    End Property

    Friend Property ErrComActCalibrationInvalid As Integer
        Get
            Return mErrComActCalibrationInvalid
        End Get
        Private Set(ByVal value As Integer)
            mErrComActCalibrationInvalid = value
        End Set
    End Property

    Friend Property ErrComActVoltageOutOfRange As Integer
        Get
            Return mErrComActVoltageOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComActVoltageOutOfRange = value
        End Set
    End Property

    Friend Property ErrComActTemperatureOutOfRange As Integer
        Get
            Return mErrComActTemperatureOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComActTemperatureOutOfRange = value
        End Set
    End Property

    Friend Property ErrComSavO2ValueOutOfRange As Integer
        Get
            Return mErrComSavO2ValueOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavO2ValueOutOfRange = value
        End Set
    End Property

    Friend Property ErrComSavO2MeasurementDefect As Integer
        Get
            Return mErrComSavO2MeasurementDefect
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavO2MeasurementDefect = value
        End Set
    End Property

    Friend Property ErrComSavProgramFault As Integer
        Get
            Return mErrComSavProgramFault
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavProgramFault = value
        End Set
    End Property

    Friend Property ErrComSavWrongSwitchBorder As Integer
        Get
            Return mErrComSavWrongSwitchBorder
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavWrongSwitchBorder = value
        End Set
    End Property

    Friend Property ErrComSavCalibrationInvalid As Integer
        Get
            Return mErrComSavCalibrationInvalid
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavCalibrationInvalid = value
        End Set
    End Property

    Friend Property ErrComSavVoltageOutOfRange As Integer
        Get
            Return mErrComSavVoltageOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavVoltageOutOfRange = value
        End Set
    End Property

    Friend Property ErrComSavTemperatureOutOfRange As Integer
        Get
            Return mErrComSavTemperatureOutOfRange
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavTemperatureOutOfRange = value
        End Set
    End Property

    ''' <summary>
    ''' Valid indexes are 0..15, and any other index throws from the array access. Entries 0-7 come
    ''' from byte 56, and entries 8-15 from byte 57.
    ''' </summary>
    Friend Property ErrComActBit(ByVal iIndex As Integer) As Integer
        Get
            Return mErrComActBit(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mErrComActBit(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Entries 0-7 come from byte 58, and entries 8-15 from byte 59; the index range is 0..15.
    ''' </summary>
    Friend Property ErrComSavBit(ByVal iIndex As Integer) As Integer
        Get
            Return mErrComSavBit(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mErrComSavBit(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Entries 0..31 come from bytes 60-63, eight per byte, from the low bit upward.
    ''' </summary>
    Friend Property ErrActBit(ByVal iIndex As Integer) As Integer
        Get
            Return mErrActBit(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mErrActBit(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Entries 0..31 come from bytes 64-67, laid out the same way as ErrActBit.
    ''' </summary>
    Friend Property ErrSavBit(ByVal iIndex As Integer) As Integer
        Get
            Return mErrSavBit(iIndex)
        End Get
        Private Set(ByVal value As Integer)
            mErrSavBit(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a single zero byte, with none of the header, device number or sum that
    ''' GetCmdResetMessages writes.
    ''' </summary>
    Friend Function GetCmdCalibrate() As Byte()
        ' Return new command
        Return New Byte(0) {}
    End Function

    ''' <summary>
    ''' Builds a 6-byte frame: start byte 0x02, a count of 2, the DeviceNumber from the last decode
    ''' (0 if none has run), command byte 0x02, then a 2-byte sum. DataDecoder should run first so
    ''' that the frame carries the device's number.
    ''' </summary>
    Friend Function GetCmdResetMessages() As Byte()
        Dim ui16CRC As UInt16
        Dim abytCmd(5) As Byte
        For i = 0 To abytCmd.GetUpperBound(0)
            abytCmd(i) = &H0
        Next

        abytCmd(0) = &H2
        ' Length 6 minus 4 gives 2, narrowed to Byte.
        abytCmd(1) = abytCmd.Length - 4
        abytCmd(2) = DeviceNumber
        abytCmd(3) = &H2

        ' Summed while bytes 4 and 5 are still zero, so only the first four bytes contribute. For
        ' device number 1, that gives 2+2+1+2 = 7.
        ui16CRC = SumOfBytes16(abytCmd)

        Dim aCrc(1) As Byte
        aCrc = BitConverter.GetBytes(ui16CRC)
        ' GetBytes yields host order, and reversing puts the high byte first on a little-endian
        ' host, matching how decoded fields are read. A sum of 7 becomes 00 07, giving the frame
        ' 02 02 01 02 00 07.
        aCrc = ChangeByteOrder(aCrc, 0, mLBHB, 2)
        abytCmd(4) = aCrc(0)
        abytCmd(5) = aCrc(1)

        ' Return new command
        Return abytCmd
    End Function

    Friend Function GetCmdSetSerialAndDate(ByVal ui32Serial As UInt32, ByVal ui32SerialO2 As UInt32, ByVal bytDay As Byte, ByVal bytMonth As Byte, ByVal ui16Year As UInt16) As Byte()
        ' Return new command
        Return New Byte(0) {}
    End Function

    Friend Function GetCmdCalPlus() As Byte()
        ' Return new command
        Return New Byte(0) {}
    End Function

    Friend Function GetCmdCalMinus() As Byte()
        ' Return new command
        Return New Byte(0) {}
    End Function

    Friend Function GetCmdCalibrateGas(ByVal ui16GasValue As UInt16) As Byte()
        ' Return new command
        Return New Byte(0) {}
    End Function

End Class
