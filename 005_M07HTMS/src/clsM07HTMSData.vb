''' <summary>
''' Keeps the most recent frames received from a device, one byte array per subcommand from 1 to 8,
''' and reads numbers, bit strings and flags from fixed byte positions inside them. DataDecoder
''' takes each frame and finds the command, the subcommand and a four-byte serial number in a header
''' whose position depends on whether the second byte is 255. It then checks that the frame has the
''' exact length for its subcommand and stores the whole frame. A parameter frame (subcommand 1)
''' with an unknown serial clears the frames of subcommands 2 to 8 and adopts that serial, and
''' frames of subcommand 3 and up are refused unless their serial matches. The read-only properties
''' index the stored frames at absolute positions through the stateless conversion functions at the
''' end, so each needs its frame to have been stored first.
''' </summary>
Public Class clsM07HTMSData

#Region " Decoder "
    ''' <summary>
    ''' DataDecoder uses OFFS - 1, so for an ordinary frame the command byte is read at index 2, the
    ''' subcommand at index 3 and the serial number at indices 4 to 7.
    ''' </summary>
    Private Const OFFS    As Integer = 3   ' Offset for data array (the first three bytes not interested in decoding)
    ''' <summary>
    ''' Used when the byte at index 1 is 255: OFFS2 - 1 gives index 4 for the command, 5 for the
    ''' subcommand and 6 to 9 for the serial number.
    ''' </summary>
    Private Const OFFS2   As Integer = 5   ' Offset for data array (H07: the first five bytes not interested in decoding)

    ''' <summary>
    ''' The size constants are upper bounds, not lengths, because DataDecoder compares them with
    ''' GetUpperBound(0). A parameter frame (subcommand 1) must therefore be exactly 19 bytes long,
    ''' and one byte more or less gives -5.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_1 As Integer = 18
    ''' <summary>
    ''' Subcommand 2 frames must have 388 bytes (indices 0 to 387). The getters of this frame read
    ''' no higher than index 376, so every accepted frame covers all positions they read.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_2 As Integer = 387
    ''' <summary>
    ''' Subcommand 3 frames must have 60 bytes; their getters read up to index 48.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_3 As Integer = 59
    ''' <summary>
    ''' Subcommand 4 frames must have 66 bytes; their getters read up to index 35.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_4 As Integer = 65
    ''' <summary>
    ''' Subcommand 5 frames must have 90 bytes; their getters read up to index 58.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_5 As Integer = 89
    ''' <summary>
    ''' Subcommand 6 frames must have 69 bytes; their getters read up to index 37.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_6 As Integer = 68
    ''' <summary>
    ''' Subcommand 7 frames must have 65 bytes; their getters read up to index 33.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_7 As Integer = 64
    ''' <summary>
    ''' Subcommand 8 frames must have 84 bytes; their getters read up to index 52.
    ''' </summary>
    Private Const intDATA_ARRAY_SIZE_8 As Integer = 83
#End Region

#Region " Declarations "
    ' Device properties
    Private mDeviceName       As String = "DeviceName"
    ''' <summary>
    ''' mDeviceName, this field and mDeviceSaveName start with fixed placeholder text and change
    ''' only through their setters; DataDecoder neither reads nor writes them.
    ''' </summary>
    Private mDeviceType       As String = "DeviceType"
    Private mDeviceSaveName   As String = "SaveName"
    ''' <summary>
    ''' Stays at the default Date until a caller sets DeviceTimeStamp; decoding a frame does not
    ''' update it.
    ''' </summary>
    Private mDeviceTimeStamp  As Date
    ''' <summary>
    ''' Holds the command byte of the last frame whose command was 7 or 14. It is written through
    ''' the DeviceNumber setter, which is private, and is 0 before the first such frame.
    ''' </summary>
    Private mDeviveNumber     As Byte
    
    ' Data
    Private maData1           As Byte()
    ''' <summary>
    ''' Starts at 0 and is replaced only when a parameter frame of valid length carries a different
    ''' serial; frames of subcommands 3 to 8 are compared against it.
    ''' </summary>
    Private mSerialNumber     As UInt32
    ''' <summary>
    ''' Each maDataN holds the whole last accepted frame of subcommand N, header bytes included, so
    ''' the getters use absolute indices. The array is Nothing until such a frame arrives, and it
    ''' becomes Nothing again when a new serial number is seen.
    ''' </summary>
    Private maData2           As Byte()
    ''' <summary>
    ''' maData3 to maData8 follow the same pattern for subcommands 3 to 8, each filled only by its
    ''' own branch of DataDecoder.
    ''' </summary>
    Private maData3           As Byte()
    Private maData4           As Byte()
    Private maData5           As Byte()
    Private maData6           As Byte()
    Private maData7           As Byte()
    Private maData8           As Byte()
#End Region

#Region " Decoder "
  ''' <summary>
  ''' Checks one received frame and stores it. The Integer result tells the caller what happened: 1
  ''' = parameter frame from a new serial number (other frames cleared), 0 = frame stored, -2 =
  ''' command neither 7 nor 14, -3 = serial mismatch for subcommand 3 or higher, -4 = unknown
  ''' subcommand, -5 = wrong length for the subcommand, -1 = an exception, such as a Nothing array
  ''' or one too short to hold the header.
  ''' </summary>
  Friend Function DataDecoder(ByVal aData() As Byte) As Integer
    ' Exceptions raised in here do not leave the method. An IndexOutOfRangeException from a short
    ' array or a NullReferenceException from Nothing both reach the Catch and give -1.
    Try
      Dim cmd    As Integer
      Dim subcmd As Integer
      Dim intOffs As Integer
      Dim SerialNumber As UInt32
      ' Frames whose second byte is 255 carry two more header bytes, so all header fields move two
      ' places right: with aData(1) = 255, intOffs = 4; otherwise intOffs = 2. The test itself
      ' needs at least two bytes, or the result is -1.
      If aData(1) = 255 Then
          intOffs = OFFS2 - 1
        Else
          intOffs = OFFS - 1
      End If

      ' Save device specific information
      cmd = aData(intOffs)
      ' The subcommand selects the target array below and decides whether the serial check
      ' applies.
      subcmd = aData(intOffs + 1)
      ' The serial number is four bytes, most significant first. Bytes 0, 0, 1, 2 at intOffs + 2
      ' to intOffs + 5 give 0*16777216 + 0*65536 + 1*256 + 2 = 258. Byte2ULong returns a Double no
      ' larger than 4294967295, so CUInt always fits.
      SerialNumber = CUInt(Byte2ULong(aData(2 + intOffs), aData(3 + intOffs), aData(4 + intOffs), aData( 5 + intOffs)))
      ' Save device number
      Select Case cmd
        ' Only commands 7 and 14 are accepted, and the device number becomes the command value
        ' itself.
        Case 7       ' HTMS
          ' DeviceNumber is written here, before the serial and length checks, so a frame later
          ' refused with -3, -4 or -5 still changes it.
          Me.DeviceNumber = CByte(cmd)
        Case 14       ' HTMS10
          Me.DeviceNumber = CByte(cmd)
        Case Else
          ' Any other command is refused before anything is stored, and DeviceNumber keeps its
          ' earlier value.
          Return  -2
      End Select

      ' correct serial number?
      If ((SerialNumber <> Me.SerialNumber) And (subcmd > 2)) Then      ' seriennummer stimmend nicht?
        Return -3
      End If

      ' Put data into appropriate data array
      Select Case subcmd
        Case 1  ' param
          ' GetUpperBound(0) is Length - 1, so only a 19-byte frame passes. The same exact-length
          ' rule holds in every branch below, each with its own constant.
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_1 Then
            ' The frame is stored before the serial comparison, so the parameter frame of a new
            ' device survives the clearing that follows.
            Me.H07Cmd01 = aData
            ' A different serial means the frames stored so far may come from another device. They
            ' are dropped so that no getter mixes data from two serial numbers. Afterwards the
            ' getters of subcommands 2 to 8 throw a NullReferenceException until their frames
            ' arrive again.
            If (Not (SerialNumber = Me.SerialNumber)) Then         ' We have a new serial number: clear all data stored so far
              Me.H07Cmd02 = Nothing
              Me.H07Cmd03 = Nothing
              Me.H07Cmd04 = Nothing
              Me.H07Cmd05 = Nothing
              Me.H07Cmd06 = Nothing
              Me.H07Cmd07 = Nothing
              Me.H07Cmd08 = Nothing
              ' The new serial is adopted only after the clearing, and only from a parameter
              ' frame; from now on frames of subcommand 3 and up must carry it.
              Me.SerialNumber = SerialNumber
              ' 1 tells the caller that a new device was seen. If the incoming serial equals the
              ' stored one, including the starting value 0, the result is 0 instead and nothing is
              ' cleared.
              Return 1
            End If
            ' Same serial: only the parameter frame is replaced, and the other stored frames stay.
            Return 0
          Else
            ' -5: the length is wrong and nothing is stored. SerialNumber and all arrays are
            ' unchanged, although DeviceNumber was already set above.
            Return -5
          End If

        Case 2  ' setp
          ' Subcommand 2 is not covered by the serial check above, so its frame is stored even
          ' when its serial differs from SerialNumber.
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_2 Then
            ' The array reference is kept as it is, so the stored frame is the caller's own array;
            ' changing that array afterwards changes what the getters return. The same holds for
            ' every branch.
            Me.H07Cmd02 = aData
            Return  0
          Else
            Return  -5
          End If

        ' Subcommands 3 to 8 reach this point only with a matching serial. Their branches differ
        ' only in the expected upper bound and the target array.
        Case 3  ' steu
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_3 Then
            Me.H07Cmd03 = aData
            Return 0
          Else
            Return -5
          End If

        Case 4  ' che
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_4 Then
            Me.H07Cmd04 = aData
            Return 0
          Else
            Return -5
          End If

        Case 5  ' werte
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_5 Then
            Me.H07Cmd05 = aData
            Return 0
          Else
            Return -5
          End If

        Case 6  ' status
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_6 Then
            Me.H07Cmd06 = aData
            Return 0
          Else
            Return -5
          End If

        Case 7  ' io
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_7 Then
            Me.H07Cmd07 = aData
            Return 0
          Else
            Return -5
          End If

        Case 8  ' debug
          If aData.GetUpperBound(0) = intDATA_ARRAY_SIZE_8 Then
            Me.H07Cmd08 = aData
            Return 0
          Else
            Return -5
          End If

        Case Else
            ' -4 covers subcommand 0 and any value above 8, and nothing is stored. A subcommand
            ' above 8 with a wrong serial returns -3 first, because the serial check runs before
            ' this Select.
            Return -4
        End Select

    Catch ex As Exception
      ' -1 also covers a frame shorter than intOffs + 6 bytes, since reading the serial needs
      ' indices up to intOffs + 5.
      Return -1
    End Try
  End Function

#End Region

#Region " Property access "
  ' Write access for property DeviceName
  Friend Property DeviceName() As String
    Get
      Return mDeviceName
    End Get
    Set
      mDeviceName = Value
    End Set
  End Property

  ' Write access for property DeviceType
  Friend Property DeviceType() As String
    Get
      Return mDeviceType
    End Get
    Set
      mDeviceType = Value
    End Set
  End Property

  ' Write access for property DeviceSaveName
  Friend Property DeviceSaveName() As String
    Get
      Return mDeviceSaveName
    End Get
    Set
      mDeviceSaveName = Value
    End Set
  End Property

  Friend Property DeviceTimeStamp() As Date
    Get
      Return mDeviceTimeStamp
    End Get
    Set
      mDeviceTimeStamp = Value
    End Set
  End Property

  ' Access to property DeviceNumber
  Friend Property DeviceNumber() As Byte
    Get
        ' Reads 7 or 14 after any frame with an accepted command, and 0 before the first one; the
        ' setter is private, so callers cannot change it.
        Return mDeviveNumber
    End Get
    Private Set

        mDeviveNumber = Value
    End Set
  End Property

  ' Access to all values of the H07Cmd01 data array
  Friend Property H07Cmd01() As Byte()
    Get
        ' Returns the stored array itself, not a copy, so a caller writing into it changes what
        ' this class holds. The value is Nothing before the first parameter frame.
        Return maData1
    End Get
    Private Set
        maData1 = Value
    End Set
  End Property

  ' Access to device serial number
  Friend Property SerialNumber() As UInt32
    Get
        ' Stays 0 until a parameter frame with a nonzero serial has been decoded.
        Return mSerialNumber
    End Get
    Private Set
        mSerialNumber = Value
    End Set
  End Property

  ' Access to all values of the H07Cmd02 data array
  Friend Property H07Cmd02() As Byte()
    Get
        ' Returns the subcommand 2 frame or Nothing. All Get... properties below, up to
        ' GetParameterNum, read from this frame and throw a NullReferenceException while it is
        ' Nothing.
        Return maData2
    End Get
    Private Set
        maData2 = Value
    End Set
  End Property


  ' Read access for property GetFactor_U_Shunt
  Friend ReadOnly Property GetFactor_U_Shunt() As Single
    Get
        ' The four-byte floats of this frame start at index 10 and follow each other every four
        ' bytes up to index 134. Each is read most significant byte first and decoded by
        ' Byte2Float, so bytes 63, 128, 0, 0 read as 1.0.
        Return Byte2Float(maData2(0 + 10), maData2(1 + 10), maData2(2 + 10), maData2(3 + 10))
    End Get
  End Property

  ' Read access for property GetFactor_U_HeatResistor
  Friend ReadOnly Property GetFactor_U_HeatResistor() As Single
    Get
        Return Byte2Float(maData2(0 + 14), maData2(1 + 14), maData2(2 + 14), maData2(3 + 14))
    End Get
  End Property

  ' Read access for property GetShuntResistorValue
  Friend ReadOnly Property GetShuntResistorValue() As Single
    Get
        Return Byte2Float(maData2(0 + 18), maData2(1 + 18), maData2(2 + 18), maData2(3 + 18))
    End Get
  End Property

  ' Read access for property GetOverTemperature
  Friend ReadOnly Property GetOverTemperature() As Single
    Get
        Return Byte2Float(maData2(0 + 22), maData2(1 + 22), maData2(2 + 22), maData2(3 + 22))
    End Get
  End Property

  ' Read access for property GetPID_Part_P
  Friend ReadOnly Property GetPID_Part_P() As Single
    Get
        Return Byte2Float(maData2(0 + 26), maData2(1 + 26), maData2(2 + 26), maData2(3 + 26))
    End Get
  End Property

  ' Read access for property GetPID_Part_I
  Friend ReadOnly Property GetPID_Part_I() As Single
    Get
        Return Byte2Float(maData2(0 + 30), maData2(1 + 30), maData2(2 + 30), maData2(3 + 30))
    End Get
  End Property

  ' Read access for property GetPID_Part_D
  Friend ReadOnly Property GetPID_Part_D() As Single
    Get
        Return Byte2Float(maData2(0 + 34), maData2(1 + 34), maData2(2 + 34), maData2(3 + 34))
    End Get
  End Property

  ' Read access for property GetAbsCoeffSetting2HeatVoltage
  Friend ReadOnly Property GetAbsCoeffSetting2HeatVoltage() As Single
    Get
        Return Byte2Float(maData2(0 + 38), maData2(1 + 38), maData2(2 + 38), maData2(3 + 38))
    End Get
  End Property

  ' Read access for property GetLinCoeffSetting2HeatVoltage
  Friend ReadOnly Property GetLinCoeffSetting2HeatVoltage() As Single
    Get
        Return Byte2Float(maData2(0 + 42), maData2(1 + 42), maData2(2 + 42), maData2(3 + 42))
    End Get
  End Property

  ' Read access for property GetSqrCoeffSetting2HeatVoltage
  Friend ReadOnly Property GetSqrCoeffSetting2HeatVoltage() As Single
    Get
        Return Byte2Float(maData2(0 + 46), maData2(1 + 46), maData2(2 + 46), maData2(3 + 46))
    End Get
  End Property

  ' Read access for property GetRefVoltage
  Friend ReadOnly Property GetRefVoltage() As Single
    Get
        Return Byte2Float(maData2(0 + 50), maData2(1 + 50), maData2(2 + 50), maData2(3 + 50))
    End Get
  End Property

  ' Read access for property GetAbsCoeffMeasure2Temperature
  Friend ReadOnly Property GetAbsCoeffMeasure2Temperature() As Single
    Get
        Return Byte2Float(maData2(0 + 54), maData2(1 + 54), maData2(2 + 54), maData2(3 + 54))
    End Get
  End Property

  ' Read access for property GetLinCoeffMeasure2Temperature
  Friend ReadOnly Property GetLinCoeffMeasure2Temperature() As Single
    Get
        Return Byte2Float(maData2(0 + 58), maData2(1 + 58), maData2(2 + 58), maData2(3 + 58))
    End Get
  End Property

  ' Read access for property GetSqrCoeffMeasure2Temperature
  Friend ReadOnly Property GetSqrCoeffMeasure2Temperature() As Single
    Get
        Return Byte2Float(maData2(0 + 62), maData2(1 + 62), maData2(2 + 62), maData2(3 + 62))
    End Get
  End Property

  ' Read access for property GetCubCoeffMeasure2Temperature
  Friend ReadOnly Property GetCubCoeffMeasure2Temperature() As Single
    Get
        Return Byte2Float(maData2(0 + 66), maData2(1 + 66), maData2(2 + 66), maData2(3 + 66))
    End Get
  End Property

  ' Read access for property GetRegMin
  Friend ReadOnly Property GetRegMin() As Single
    Get
        Return Byte2Float(maData2(0 + 70), maData2(1 + 70), maData2(2 + 70), maData2(3 + 70))
    End Get
  End Property

  ' Read access for property GetRegMax
  Friend ReadOnly Property GetRegMax() As Single
    Get
        Return Byte2Float(maData2(0 + 74), maData2(1 + 74), maData2(2 + 74), maData2(3 + 74))
    End Get
  End Property

  ' Read access for property GetRegErrMin
  Friend ReadOnly Property GetRegErrMin() As Single
    Get
        Return Byte2Float(maData2(0 + 78), maData2(1 + 78), maData2(2 + 78), maData2(3 + 78))
    End Get
  End Property

  ' Read access for property GetRegErrMax
  Friend ReadOnly Property GetRegErrMax() As Single
    Get
        Return Byte2Float(maData2(0 + 82), maData2(1 + 82), maData2(2 + 82), maData2(3 + 82))
    End Get
  End Property

  ' Read access for property GetRegDeviationMax
  Friend ReadOnly Property GetRegDeviationMax() As Single
    Get
        Return Byte2Float(maData2(0 + 86), maData2(1 + 86), maData2(2 + 86), maData2(3 + 86))
    End Get
  End Property

  ' Read access for property GetAbsCoeffTemperature2HeatingResistor
  Friend ReadOnly Property GetAbsCoeffTemperature2HeatingResistor() As Single
    Get
        Return Byte2Float(maData2(0 + 90), maData2(1 + 90), maData2(2 + 90), maData2(3 + 90))
    End Get
  End Property

  ' Read access for property GetLinCoeffTemperature2HeatingResistor
  Friend ReadOnly Property GetLinCoeffTemperature2HeatingResistor() As Single
    Get
        Return Byte2Float(maData2(0 + 94), maData2(1 + 94), maData2(2 + 94), maData2(3 + 94))
    End Get
  End Property

  ' Read access for property GetSqrCoeffTemperature2HeatingResistor
  Friend ReadOnly Property GetSqrCoeffTemperature2HeatingResistor() As Single
    Get
        Return Byte2Float(maData2(0 + 98), maData2(1 + 98), maData2(2 + 98), maData2(3 + 98))
    End Get
  End Property

  ' Read access for property GetAbsCoeffFlowCorrection
  Friend ReadOnly Property GetAbsCoeffFlowCorrection() As Single
    Get
        Return Byte2Float(maData2(0 + 102), maData2(1 + 102), maData2(2 + 102), maData2(3 + 102))
    End Get
  End Property

  ' Read access for property GetLinCoeffFlowCorrection
  Friend ReadOnly Property GetLinCoeffFlowCorrection() As Single
    Get
        Return Byte2Float(maData2(0 + 106), maData2(1 + 106), maData2(2 + 106), maData2(3 + 106))
    End Get
  End Property

  ' Read access for property GetSqrCoeffFlowCorrection
  Friend ReadOnly Property GetSqrCoeffFlowCorrection() As Single
    Get
        Return Byte2Float(maData2(0 + 110), maData2(1 + 110), maData2(2 + 110), maData2(3 + 110))
    End Get
  End Property

  ' Read access for property GetDynFlowDevBottom
  Friend ReadOnly Property GetDynFlowDevBottom() As Single
    Get
        Return Byte2Float(maData2(0 + 114), maData2(1 + 114), maData2(2 + 114), maData2(3 + 114))
    End Get
  End Property

  ' Read access for property GetDynFlowDevTop
  Friend ReadOnly Property GetDynFlowDevTop() As Single
    Get
        Return Byte2Float(maData2(0 + 118), maData2(1 + 118), maData2(2 + 118), maData2(3 + 118))
    End Get
  End Property

  ' Read access for property GetOffsAmplification
  Friend ReadOnly Property GetOffsAmplification() As Single
    Get
        Return Byte2Float(maData2(0 + 122), maData2(1 + 122), maData2(2 + 122), maData2(3 + 122))
    End Get
  End Property

  ' Read access for property GetOffsetCoeff
  Friend ReadOnly Property GetOffsetCoeff() As Single
    Get
        Return Byte2Float(maData2(0 + 126), maData2(1 + 126), maData2(2 + 126), maData2(3 + 126))
    End Get
  End Property

  ' Read access for property GetSmokeCoeff
  Friend ReadOnly Property GetSmokeCoeff() As Single
    Get
        Return Byte2Float(maData2(0 + 130), maData2(1 + 130), maData2(2 + 130), maData2(3 + 130))
    End Get
  End Property

  ' Read access for property GetTemperatureVarAirflowInitMax
  Friend ReadOnly Property GetTemperatureVarAirflowInitMax() As Single
    Get
        Return Byte2Float(maData2(0 + 134), maData2(1 + 134), maData2(2 + 134), maData2(3 + 134))
    End Get
  End Property

  ' Read access for property GetTemperatureAdcMax
  Friend ReadOnly Property GetTemperatureAdcMax() As Single
    Get
        ' From index 138 to 218 the frame holds two-byte unsigned values, high byte first. They
        ' are decoded by Byte2UInt and returned as Single, so bytes 1, 44 read as 300.
        Return Byte2UInt(maData2(0 + 138), maData2(1 + 138))
    End Get
  End Property

  ' Read access for property GetTemperatureAdcMin
  Friend ReadOnly Property GetTemperatureAdcMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 140), maData2(1 + 140))
    End Get
  End Property

  ' Read access for property GetSettingValueMin
  Friend ReadOnly Property GetSettingValueMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 142), maData2(1 + 142))
    End Get
  End Property

  ' Read access for property GetSettingValueMax
  Friend ReadOnly Property GetSettingValueMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 144), maData2(1 + 144))
    End Get
  End Property

  ' Read access for property GetFailureDelayMin
  Friend ReadOnly Property GetFailureDelayMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 146), maData2(1 + 146))
    End Get
  End Property

  ' Read access for property GetFailureDelayMax
  Friend ReadOnly Property GetFailureDelayMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 148), maData2(1 + 148))
    End Get
  End Property

  ' Read access for property GetFailureDelay_A
  Friend ReadOnly Property GetFailureDelay_A() As Single
    Get
        Return Byte2UInt(maData2(0 + 150), maData2(1 + 150))
    End Get
  End Property

  ' Read access for property GetFailureDelay_B
  Friend ReadOnly Property GetFailureDelay_B() As Single
    Get
        Return Byte2UInt(maData2(0 + 152), maData2(1 + 152))
    End Get
  End Property

  ' Read access for property GetFailureDelay_C
  Friend ReadOnly Property GetFailureDelay_C() As Single
    Get
        Return Byte2UInt(maData2(0 + 154), maData2(1 + 154))
    End Get
  End Property

  ' Read access for property GetUFanReadjustValue
  Friend ReadOnly Property GetUFanReadjustValue() As Single
    Get
        Return Byte2UInt(maData2(0 + 156), maData2(1 + 156))
    End Get
  End Property

  ' Read access for property GetUFanFailureThreshold
  Friend ReadOnly Property GetUFanFailureThreshold() As Single
    Get
        Return Byte2UInt(maData2(0 + 158), maData2(1 + 158))
    End Get
  End Property

  ' Read access for property GetUFanStartRampValueFan1
  Friend ReadOnly Property GetUFanStartRampValueFan1() As Single
    Get
        Return Byte2UInt(maData2(0 + 160), maData2(1 + 160))
    End Get
  End Property

  ' Read access for property GetUFanStartRampValueFan2
  Friend ReadOnly Property GetUFanStartRampValueFan2() As Single
    Get
        Return Byte2UInt(maData2(0 + 162), maData2(1 + 162))
    End Get
  End Property

  ' Read access for property GetUFanMin
  Friend ReadOnly Property GetUFanMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 164), maData2(1 + 164))
    End Get
  End Property

  ' Read access for property GetUFanMax
  Friend ReadOnly Property GetUFanMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 166), maData2(1 + 166))
    End Get
  End Property

  ' Read access for property GetUFan_A
  Friend ReadOnly Property GetUFan_A() As Single
    Get
        Return Byte2UInt(maData2(0 + 168), maData2(1 + 168))
    End Get
  End Property

  ' Read access for property GetUFan_B
  Friend ReadOnly Property GetUFan_B() As Single
    Get
        Return Byte2UInt(maData2(0 + 170), maData2(1 + 170))
    End Get
  End Property

  ' Read access for property GetUFan_C
  Friend ReadOnly Property GetUFan_C() As Single
    Get
        Return Byte2UInt(maData2(0 + 172), maData2(1 + 172))
    End Get
  End Property

  ' Read access for property GetLightningTime
  Friend ReadOnly Property GetLightningTime() As Single
    Get
        Return Byte2UInt(maData2(0 + 174), maData2(1 + 174))
    End Get
  End Property

  ' Read access for property GetPowerOnDelay
  Friend ReadOnly Property GetPowerOnDelay() As Single
    Get
        Return Byte2UInt(maData2(0 + 176), maData2(1 + 176))
    End Get
  End Property

  ' Read access for property GetDiagLearningTimeout
  Friend ReadOnly Property GetDiagLearningTimeout() As Single
    Get
        Return Byte2UInt(maData2(0 + 178), maData2(1 + 178))
    End Get
  End Property

  ' Read access for property GetHeatVoltageAdcMin
  Friend ReadOnly Property GetHeatVoltageAdcMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 180), maData2(1 + 180))
    End Get
  End Property

  ' Read access for property GetHeatVoltageAdcMax
  Friend ReadOnly Property GetHeatVoltageAdcMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 182), maData2(1 + 182))
    End Get
  End Property

  ' Read access for property GetHeatVoltageDeviationMax
  Friend ReadOnly Property GetHeatVoltageDeviationMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 184), maData2(1 + 184))
    End Get
  End Property

  ' Read access for property GetShuntVoltageAdcMin
  Friend ReadOnly Property GetShuntVoltageAdcMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 186), maData2(1 + 186))
    End Get
  End Property

  ' Read access for property GetShuntVoltageAdcMax
  Friend ReadOnly Property GetShuntVoltageAdcMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 188), maData2(1 + 188))
    End Get
  End Property

  ' Read access for property GetDynAirFlowWaitTime
  Friend ReadOnly Property GetDynAirFlowWaitTime() As Single
    Get
        Return Byte2UInt(maData2(0 + 190), maData2(1 + 190))
    End Get
  End Property

  ' Read access for property GetSmokeValue10ADC
  Friend ReadOnly Property GetSmokeValue10ADC() As Single
    Get
        Return Byte2UInt(maData2(0 + 192), maData2(1 + 192))
    End Get
  End Property

  ' Read access for property GetSmokeValue10Min
  Friend ReadOnly Property GetSmokeValue10Min() As Single
    Get
        Return Byte2UInt(maData2(0 + 194), maData2(1 + 194))
    End Get
  End Property

  ' Read access for property GetSmokeValue10Max
  Friend ReadOnly Property GetSmokeValue10Max() As Single
    Get
        Return Byte2UInt(maData2(0 + 196), maData2(1 + 196))
    End Get
  End Property

  ' Read access for property GetSmokeValue10_A
  Friend ReadOnly Property GetSmokeValue10_A() As Single
    Get
        Return Byte2UInt(maData2(0 + 198), maData2(1 + 198))
    End Get
  End Property

  ' Read access for property GetSmokeValue10_B
  Friend ReadOnly Property GetSmokeValue10_B() As Single
    Get
        Return Byte2UInt(maData2(0 + 200), maData2(1 + 200))
    End Get
  End Property

  ' Read access for property GetSmokeValue10_C
  Friend ReadOnly Property GetSmokeValue10_C() As Single
    Get
        Return Byte2UInt(maData2(0 + 202), maData2(1 + 202))
    End Get
  End Property

  ' Read access for property GetChamberValueSetPoint
  Friend ReadOnly Property GetChamberValueSetPoint() As Single
    Get
        Return Byte2UInt(maData2(0 + 204), maData2(1 + 204))
    End Get
  End Property

  ' Read access for property GetChamberValueMin
  Friend ReadOnly Property GetChamberValueMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 206), maData2(1 + 206))
    End Get
  End Property

  ' Read access for property GetChamberValueMax
  Friend ReadOnly Property GetChamberValueMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 208), maData2(1 + 208))
    End Get
  End Property

  ' Read access for property GetOffsetSettingSetPoint
  Friend ReadOnly Property GetOffsetSettingSetPoint() As Single
    Get
        Return Byte2UInt(maData2(0 + 210), maData2(1 + 210))
    End Get
  End Property

  ' Read access for property GetOffsetSettingMin
  Friend ReadOnly Property GetOffsetSettingMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 212), maData2(1 + 212))
    End Get
  End Property

  ' Read access for property GetOffsetSettingMax
  Friend ReadOnly Property GetOffsetSettingMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 214), maData2(1 + 214))
    End Get
  End Property

  ' Read access for property GetAdcMax
  Friend ReadOnly Property GetAdcMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 216), maData2(1 + 216))
    End Get
  End Property

  ' Read access for property GetDacMax
  Friend ReadOnly Property GetDacMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 218), maData2(1 + 218))
    End Get
  End Property

  ' Read access for property GetTemperatureFilterFactor
  Friend ReadOnly Property GetTemperatureFilterFactor() As Byte
    Get
        ' From index 220 to 251 each setting is a single byte, returned unchanged in the range 0
        ' to 255.
        Return maData2(0 + 220)
    End Get
  End Property

  ' Read access for property GetTemperatureFailureCounterMax
  Friend ReadOnly Property GetTemperatureFailureCounterMax() As Byte
    Get
        Return maData2(0 + 221)
    End Get
  End Property

  ' Read access for property GetDynAirFlowAlgoType
  Friend ReadOnly Property GetDynAirFlowAlgoType() As Byte
    Get
        Return maData2(0 + 222)
    End Get
  End Property

  ' Read access for property GetControlFailureCounterMax
  Friend ReadOnly Property GetControlFailureCounterMax() As Byte
    Get
        Return maData2(0 + 223)
    End Get
  End Property

  ' Read access for property GetHeatingFailureCounterMax
  Friend ReadOnly Property GetHeatingFailureCounterMax() As Byte
    Get
        Return maData2(0 + 224)
    End Get
  End Property

  ' Read access for property GetShuntFailureCounterMax
  Friend ReadOnly Property GetShuntFailureCounterMax() As Byte
    Get
        Return maData2(0 + 225)
    End Get
  End Property

  ' Read access for property GetStaticFlowDevMin
  Friend ReadOnly Property GetStaticFlowDevMin() As Byte
    Get
        Return maData2(0 + 226)
    End Get
  End Property

  ' Read access for property GetStaticFlowDevMax
  Friend ReadOnly Property GetStaticFlowDevMax() As Byte
    Get
        Return maData2(0 + 227)
    End Get
  End Property

  ' Read access for property GetStaticFlowDev_A
  Friend ReadOnly Property GetStaticFlowDev_A() As Byte
    Get
        Return maData2(0 + 228)
    End Get
  End Property

  ' Read access for property GetStaticFlowDev_B
  Friend ReadOnly Property GetStaticFlowDev_B() As Byte
    Get
        Return maData2(0 + 229)
    End Get
  End Property

  ' Read access for property GetStaticFlowDev_C
  Friend ReadOnly Property GetStaticFlowDev_C() As Byte
    Get
        Return maData2(0 + 230)
    End Get
  End Property

  ' Read access for property GetSmokeAmpSetPoint
  Friend ReadOnly Property GetSmokeAmpSetPoint() As Byte
    Get
        Return maData2(0 + 231)
    End Get
  End Property

  ' Read access for property GetAlarmDelayMin
  Friend ReadOnly Property GetAlarmDelayMin() As Byte
    Get
        Return maData2(0 + 232)
    End Get
  End Property

  ' Read access for property GetAlarmDelayMax
  Friend ReadOnly Property GetAlarmDelayMax() As Byte
    Get
        Return maData2(0 + 233)
    End Get
  End Property

  ' Read access for property GetAlarmDelay_A
  Friend ReadOnly Property GetAlarmDelay_A() As Byte
    Get
        Return maData2(0 + 234)
    End Get
  End Property

  ' Read access for property GetAlarmDelay_B
  Friend ReadOnly Property GetAlarmDelay_B() As Byte
    Get
        Return maData2(0 + 235)
    End Get
  End Property

  ' Read access for property GetAlarmDelay_C
  Friend ReadOnly Property GetAlarmDelay_C() As Byte
    Get
        Return maData2(0 + 236)
    End Get
  End Property

  ' Read access for property GetResetCounterClearDelay
  Friend ReadOnly Property GetResetCounterClearDelay() As Byte
    Get
        Return maData2(0 + 237)
    End Get
  End Property

  ' Read access for property GetResetCounterMax
  Friend ReadOnly Property GetResetCounterMax() As Byte
    Get
        Return maData2(0 + 238)
    End Get
  End Property

  ' Read access for property GetMeasure2TemperatureRatio
  Friend ReadOnly Property GetMeasure2TemperatureRatio() As Byte
    Get
        Return maData2(0 + 239)
    End Get
  End Property

  ' Read access for property GetMeasure2ControlRatio
  Friend ReadOnly Property GetMeasure2ControlRatio() As Byte
    Get
        Return maData2(0 + 240)
    End Get
  End Property

  ' Read access for property GetHeatVoltageFilterFactor
  Friend ReadOnly Property GetHeatVoltageFilterFactor() As Byte
    Get
        Return maData2(0 + 241)
    End Get
  End Property

  ' Read access for property GetHeatVoltageFastFilterFactor
  Friend ReadOnly Property GetHeatVoltageFastFilterFactor() As Byte
    Get
        Return maData2(0 + 242)
    End Get
  End Property

  ' Read access for property GetShuntVoltageFilterFactor
  Friend ReadOnly Property GetShuntVoltageFilterFactor() As Byte
    Get
        Return maData2(0 + 243)
    End Get
  End Property

  ' Read access for property GetShuntVoltageFastFilterFactor
  Friend ReadOnly Property GetShuntVoltageFastFilterFactor() As Byte
    Get
        Return maData2(0 + 244)
    End Get
  End Property

  ' Read access for property GetHeatPowerFilterFactor
  Friend ReadOnly Property GetHeatPowerFilterFactor() As Byte
    Get
        Return maData2(0 + 245)
    End Get
  End Property

  ' Read access for property GetHeatPowerFastFilterFactor
  Friend ReadOnly Property GetHeatPowerFastFilterFactor() As Byte
    Get
        Return maData2(0 + 246)
    End Get
  End Property

  ' Read access for property GetNormalSmokeMeasureInterval
  Friend ReadOnly Property GetNormalSmokeMeasureInterval() As Byte
    Get
        Return maData2(0 + 247)
    End Get
  End Property

  ' Read access for property GetFastSmokeMeasureInterval
  Friend ReadOnly Property GetFastSmokeMeasureInterval() As Byte
    Get
        Return maData2(0 + 248)
    End Get
  End Property

  ' Read access for property GetLEDPowerMin
  Friend ReadOnly Property GetLEDPowerMin() As Byte
    Get
        Return maData2(0 + 249)
    End Get
  End Property

  ' Read access for property GetBusType
  Friend ReadOnly Property GetBusType() As Byte
    Get
        Return maData2(0 + 250)
    End Get
  End Property

  ' Read access for property GetSmokeAlgo
  Friend ReadOnly Property GetSmokeAlgo() As Byte
    Get
        Return maData2(0 + 251)
    End Get
  End Property

  ' Read access for property GetTemperatureMax
  Friend ReadOnly Property GetTemperatureMax() As Single
    Get
        ' This byte is read as signed two's complement through Byte2SByte, so 246 reads as -10 and
        ' 100 stays 100. The same holds for GetTemperatureMin at the next index.
        Return Byte2SByte(maData2(0 + 252))
    End Get
  End Property

  ' Read access for property GetTemperatureMin
  Friend ReadOnly Property GetTemperatureMin() As Single
    Get
        Return Byte2SByte(maData2(0 + 253))
    End Get
  End Property

  ' Read access for property GetCallsPerSecond
  Friend ReadOnly Property GetCallsPerSecond() As Single
    Get
        ' After the two signed bytes the layout resumes with a two-byte unsigned value at 254 and
        ' 255 and a four-byte float at 256 to 259.
        Return Byte2UInt(maData2(0 + 254), maData2(1 + 254))
    End Get
  End Property

  ' Read access for property GetNormTemperature
  Friend ReadOnly Property GetNormTemperature() As Single
    Get
        Return Byte2Float(maData2(0 + 256), maData2(1 + 256), maData2(2 + 256), maData2(3 + 256))
    End Get
  End Property

  ' Read access for property GetRedundancyFanThreshold
  Friend ReadOnly Property GetRedundancyFanThreshold() As Byte
    Get
        ' Single bytes from 260 to 267, each returned as it is.
        Return maData2(0 + 260)
    End Get
  End Property

  ' Read access for property GetFlowFreezeTimeMax
  Friend ReadOnly Property GetFlowFreezeTimeMax() As Byte
    Get
        Return maData2(0 + 261)
    End Get
  End Property

  ' Read access for property GetChamberFilterFactor
  Friend ReadOnly Property GetChamberFilterFactor() As Byte
    Get
        Return maData2(0 + 262)
    End Get
  End Property

  ' Read access for property GetPreSmokeFilterFactor
  Friend ReadOnly Property GetPreSmokeFilterFactor() As Byte
    Get
        Return maData2(0 + 263)
    End Get
  End Property

  ' Read access for property GetPostSmokeFilterFactor
  Friend ReadOnly Property GetPostSmokeFilterFactor() As Byte
    Get
        Return maData2(0 + 264)
    End Get
  End Property

  ' Read access for property GetChamberDevMax
  Friend ReadOnly Property GetChamberDevMax() As Byte
    Get
        Return maData2(0 + 265)
    End Get
  End Property

  ' Read access for property GetOffsetDevStoreMin
  Friend ReadOnly Property GetOffsetDevStoreMin() As Byte
    Get
        Return maData2(0 + 266)
    End Get
  End Property

  ' Read access for property GetChamberDevStoreMin
  Friend ReadOnly Property GetChamberDevStoreMin() As Byte
    Get
        Return maData2(0 + 267)
    End Get
  End Property

  ' Read access for property GetUCapMin
  Friend ReadOnly Property GetUCapMin() As Single
    Get
        ' Indices 268 to 275 hold four two-byte unsigned values. The single byte at 276 then moves
        ' every later multi-byte field to an odd start index.
        Return Byte2UInt(maData2(0 + 268), maData2(1 + 268))
    End Get
  End Property

  ' Read access for property GetUCapDropMin
  Friend ReadOnly Property GetUCapDropMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 270), maData2(1 + 270))
    End Get
  End Property

  ' Read access for property GetObscValMin
  Friend ReadOnly Property GetObscValMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 272), maData2(1 + 272))
    End Get
  End Property

  ' Read access for property GetDarkValMax
  Friend ReadOnly Property GetDarkValMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 274), maData2(1 + 274))
    End Get
  End Property

  ' Read access for property GetSmokeErrCnt
  Friend ReadOnly Property GetSmokeErrCnt() As Byte
    Get
        Return maData2(0 + 276)
    End Get
  End Property

  ' Read access for property GetAbsCoeffUFanToFlowAbs
  Friend ReadOnly Property GetAbsCoeffUFanToFlowAbs() As Single
    Get
        ' The nine UFanToFlow coefficients are four-byte floats at 277, 281 and so on up to 309,
        ' three each for the Abs, Lin and Sqr groups.
        Return Byte2Float(maData2(0 + 277), maData2(1 + 277), maData2(2 + 277), maData2(3 + 277))
    End Get
  End Property

  ' Read access for property GetLinCoeffUFanToFlowAbs
  Friend ReadOnly Property GetLinCoeffUFanToFlowAbs() As Single
    Get
        Return Byte2Float(maData2(0 + 281), maData2(1 + 281), maData2(2 + 281), maData2(3 + 281))
    End Get
  End Property

  ' Read access for property GetSqrCoeffUFanToFlowAbs
  Friend ReadOnly Property GetSqrCoeffUFanToFlowAbs() As Single
    Get
        Return Byte2Float(maData2(0 + 285), maData2(1 + 285), maData2(2 + 285), maData2(3 + 285))
    End Get
  End Property

  ' Read access for property GetAbsCoeffUFanToFlowLin
  Friend ReadOnly Property GetAbsCoeffUFanToFlowLin() As Single
    Get
        Return Byte2Float(maData2(0 + 289), maData2(1 + 289), maData2(2 + 289), maData2(3 + 289))
    End Get
  End Property

  ' Read access for property GetLinCoeffUFanToFlowLin
  Friend ReadOnly Property GetLinCoeffUFanToFlowLin() As Single
    Get
        Return Byte2Float(maData2(0 + 293), maData2(1 + 293), maData2(2 + 293), maData2(3 + 293))
    End Get
  End Property

  ' Read access for property GetSqrCoeffUFanToFlowLin
  Friend ReadOnly Property GetSqrCoeffUFanToFlowLin() As Single
    Get
        Return Byte2Float(maData2(0 + 297), maData2(1 + 297), maData2(2 + 297), maData2(3 + 297))
    End Get
  End Property

  ' Read access for property GetAbsCoeffUFanToFlowSqr
  Friend ReadOnly Property GetAbsCoeffUFanToFlowSqr() As Single
    Get
        Return Byte2Float(maData2(0 + 301), maData2(1 + 301), maData2(2 + 301), maData2(3 + 301))
    End Get
  End Property

  ' Read access for property GetLinCoeffUFanToFlowSqr
  Friend ReadOnly Property GetLinCoeffUFanToFlowSqr() As Single
    Get
        Return Byte2Float(maData2(0 + 305), maData2(1 + 305), maData2(2 + 305), maData2(3 + 305))
    End Get
  End Property

  ' Read access for property GetSqrCoeffUFanToFlowSqr
  Friend ReadOnly Property GetSqrCoeffUFanToFlowSqr() As Single
    Get
        Return Byte2Float(maData2(0 + 309), maData2(1 + 309), maData2(2 + 309), maData2(3 + 309))
    End Get
  End Property

  ' Read access for property GetFlowInitTimeMax
  Friend ReadOnly Property GetFlowInitTimeMax() As Byte
    Get
        ' Single bytes at 313 and 314, then a two-byte value at 315 and 316, and single bytes
        ' again at 317 and 318.
        Return maData2(0 + 313)
    End Get
  End Property

  ' Read access for property GetFlowStableTimeMax
  Friend ReadOnly Property GetFlowStableTimeMax() As Byte
    Get
        Return maData2(0 + 314)
    End Get
  End Property

  ' Read access for property GetFlowInitAbortTime
  Friend ReadOnly Property GetFlowInitAbortTime() As Single
    Get
        Return Byte2UInt(maData2(0 + 315), maData2(1 + 315))
    End Get
  End Property

  ' Read access for property GetFlowStartupTimeMax
  Friend ReadOnly Property GetFlowStartupTimeMax() As Byte
    Get
        Return maData2(0 + 317)
    End Get
  End Property

  ' Read access for property GetPotSettingMax
  Friend ReadOnly Property GetPotSettingMax() As Byte
    Get
        Return maData2(0 + 318)
    End Get
  End Property

  ' Read access for property GetPotResistance
  Friend ReadOnly Property GetPotResistance() As Single
    Get
        ' Five four-byte floats run from 319 to 342: three pot resistances, the static deviation
        ' and two dividers, each through Byte2Float.
        Return Byte2Float(maData2(0 + 319), maData2(1 + 319), maData2(2 + 319), maData2(3 + 319))
    End Get
  End Property

  ' Read access for property GetPotSeriesResistance
  Friend ReadOnly Property GetPotSeriesResistance() As Single
    Get
        Return Byte2Float(maData2(0 + 323), maData2(1 + 323), maData2(2 + 323), maData2(3 + 323))
    End Get
  End Property

  ' Read access for property GetPotGroundResistance
  Friend ReadOnly Property GetPotGroundResistance() As Single
    Get
        Return Byte2Float(maData2(0 + 327), maData2(1 + 327), maData2(2 + 327), maData2(3 + 327))
    End Get
  End Property

  ' Read access for property GetDynFlowStaticDev
  Friend ReadOnly Property GetDynFlowStaticDev() As Single
    Get
        Return Byte2Float(maData2(0 + 331), maData2(1 + 331), maData2(2 + 331), maData2(3 + 331))
    End Get
  End Property

  ' Read access for property GetUCapDivider
  Friend ReadOnly Property GetUCapDivider() As Single
    Get
        Return Byte2Float(maData2(0 + 335), maData2(1 + 335), maData2(2 + 335), maData2(3 + 335))
    End Get
  End Property

  ' Read access for property GetUFanDivider
  Friend ReadOnly Property GetUFanDivider() As Single
    Get
        Return Byte2Float(maData2(0 + 339), maData2(1 + 339), maData2(2 + 339), maData2(3 + 339))
    End Get
  End Property

  ' Read access for property GetUFanStartVoltage
  Friend ReadOnly Property GetUFanStartVoltage() As Single
    Get
        ' Two-byte unsigned values at 343 and 345, a byte at 347, then two-byte values at 348, 350
        ' and 352 and a final byte at 354.
        Return Byte2UInt(maData2(0 + 343), maData2(1 + 343))
    End Get
  End Property

  ' Read access for property GetUFanVoltageMin
  Friend ReadOnly Property GetUFanVoltageMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 345), maData2(1 + 345))
    End Get
  End Property

  ' Read access for property GetFanErrCntMax
  Friend ReadOnly Property GetFanErrCntMax() As Byte
    Get
        Return maData2(0 + 347)
    End Get
  End Property

  ' Read access for property GetFanADCMin
  Friend ReadOnly Property GetFanADCMin() As Single
    Get
        Return Byte2UInt(maData2(0 + 348), maData2(1 + 348))
    End Get
  End Property

  ' Read access for property GetFanADCMax
  Friend ReadOnly Property GetFanADCMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 350), maData2(1 + 350))
    End Get
  End Property

  ' Read access for property GetFanChangeTimeMax
  Friend ReadOnly Property GetFanChangeTimeMax() As Single
    Get
        Return Byte2UInt(maData2(0 + 352), maData2(1 + 352))
    End Get
  End Property

  ' Read access for property GetLocalInitTimeMax
  Friend ReadOnly Property GetLocalInitTimeMax() As Byte
    Get
        Return maData2(0 + 354)
    End Get
  End Property

  ' Read access for property GetHasFlow
  Friend ReadOnly Property GetHasFlow() As Integer
    Get
        ' Byte 355 is a set of eight independent flags, from bit 0 (value 1) up to bit 7 (value
        ' 128). Each property masks one bit and returns 1 or 0 rather than a Boolean. With byte
        ' 355 = 5, GetHasFlow and GetHeatVoltageIsSummaryValue give 1 and the other six give 0.
        If (maData2(0 + 355) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasDynFlow
  Friend ReadOnly Property GetHasDynFlow() As Integer
    Get
        If (maData2(0 + 355) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHeatVoltageIsSummaryValue
  Friend ReadOnly Property GetHeatVoltageIsSummaryValue() As Integer
    Get
        If (maData2(0 + 355) And 4) = 4 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasRedundancyFan
  Friend ReadOnly Property GetHasRedundancyFan() As Integer
    Get
        If (maData2(0 + 355) And 8) = 8 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasSuckFan
  Friend ReadOnly Property GetHasSuckFan() As Integer
    Get
        If (maData2(0 + 355) And 16) = 16 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasLogicSens
  Friend ReadOnly Property GetHasLogicSens() As Integer
    Get
        If (maData2(0 + 355) And 32) = 32 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasBargraph
  Friend ReadOnly Property GetHasBargraph() As Integer
    Get
        If (maData2(0 + 355) And 64) = 64 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasPreAlarm
  Friend ReadOnly Property GetHasPreAlarm() As Integer
    Get
        If (maData2(0 + 355) And 128) = 128 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetSingleHoleDetectionPossible
  Friend ReadOnly Property GetSingleHoleDetectionPossible() As Integer
    Get
        ' Byte 356 is read the same way, but only bits 0, 1 and 7 have properties here.
        If (maData2(0 + 356) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasHighSensitivity
  Friend ReadOnly Property GetHasHighSensitivity() As Integer
    Get
        If (maData2(0 + 356) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetHasLocalizeOnPreAlarm
  Friend ReadOnly Property GetHasLocalizeOnPreAlarm() As Integer
    Get
        If (maData2(0 + 356) And 128) = 128 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetParameterNum
  Friend ReadOnly Property GetParameterNum() As String
    Get
        ' Builds a dotted string from the end of the frame. The two-byte value at 372 is padded to
        ' at least four digits, the two-byte value at 374 to three, and the byte at 376 to three.
        ' Bytes 0, 12, 0, 3, 7 at 372 to 376 give "0012.003.007". The patterns only set a minimum
        ' width, so 12345 at 372 prints all five digits.
        Return Format$(Byte2UInt(maData2(0 + 372), maData2(1 + 372)), "0000") + "." + Format$(Byte2UInt(maData2(0 + 374), maData2(1 + 374)), "000") + "." + Format$(maData2(0 + 376), "000")
    End Get
  End Property

  ' Access to all values of the H07Cmd03 data array
  Friend Property H07Cmd03() As Byte()
    Get
        ' Subcommand 3 frame or Nothing; its getters start at index 8.
        Return maData3
    End Get
    Private Set
        maData3 = Value
    End Set
  End Property


  ' Read access for Software Number (format XXXX.XX.XXX )
  Friend ReadOnly Property GetSoftwareNum() As String
    Get
        ' Same scheme as GetParameterNum: a two-byte value at 8 and 9, then the single bytes 10
        ' and 11. Bytes 0, 42, 1, 5 give "0042.01.005".
        Return Format$(Byte2UInt(maData3(0 + 8), maData3(1 + 8)), "0000") + "." + Format$(maData3(0 + 10), "00") + "." + Format$(maData3(0 + 11), "000")
    End Get
  End Property

  ' opt_GetUCapBitVoltage
  Friend ReadOnly Property opt_GetUCapBitVoltage() As Single
    Get
        ' Nine four-byte floats follow at 12, 16 and so on up to 44, each decoded by Byte2Float.
        Return Byte2Float(maData3(0 + 12), maData3(1 + 12), maData3(2 + 12), maData3(3 + 12))
    End Get
  End Property

  ' opt_GetDarkBitVoltage
  Friend ReadOnly Property opt_GetDarkBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 16), maData3(1 + 16), maData3(2 + 16), maData3(3 + 16))
    End Get
  End Property

  ' opt_GetObscurationBitVoltage
  Friend ReadOnly Property opt_GetObscurationBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 20), maData3(1 + 20), maData3(2 + 20), maData3(3 + 20))
    End Get
  End Property

  ' opt_GetOffsBitVoltage
  Friend ReadOnly Property opt_GetOffsBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 24), maData3(1 + 24), maData3(2 + 24), maData3(3 + 24))
    End Get
  End Property

  ' io_GetFanBitVoltage
  Friend ReadOnly Property io_GetFanBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 28), maData3(1 + 28), maData3(2 + 28), maData3(3 + 28))
    End Get
  End Property

  ' io_GetTempBitVoltage
  Friend ReadOnly Property io_GetTempBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 32), maData3(1 + 32), maData3(2 + 32), maData3(3 + 32))
    End Get
  End Property

  ' io_GetHeatBitVoltage
  Friend ReadOnly Property io_GetHeatBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 36), maData3(1 + 36), maData3(2 + 36), maData3(3 + 36))
    End Get
  End Property

  ' io_GetShuntBitVoltage
  Friend ReadOnly Property io_GetShuntBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 40), maData3(1 + 40), maData3(2 + 40), maData3(3 + 40))
    End Get
  End Property

  ' io_GetGndBitVoltage
  Friend ReadOnly Property io_GetGndBitVoltage() As Single
    Get
        Return Byte2Float(maData3(0 + 44), maData3(1 + 44), maData3(2 + 44), maData3(3 + 44))
    End Get
  End Property

  ' GetHasSingleHoleDetection
  Friend ReadOnly Property GetHasSingleHoleDetection() As Integer
    Get
        ' Byte 48 carries four flags in bits 0 to 3, and each property returns 1 when its bit is
        ' set and 0 otherwise. Byte 48 = 10 gives 1 for cpu_DispHasCPU and cpu_IsLowTemp only.
        If (maData3(0 + 48) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' cpu_DispHasCPU
  Friend ReadOnly Property cpu_DispHasCPU() As Integer
    Get
        If (maData3(0 + 48) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' cpu_HasFanSupply
  Friend ReadOnly Property cpu_HasFanSupply() As Integer
    Get
        If (maData3(0 + 48) And 4) = 4 Then return  1 Else return  0
    End Get
  End Property

  ' cpu_IsLowTemp
  Friend ReadOnly Property cpu_IsLowTemp() As Integer
    Get
        If (maData3(0 + 48) And 8) = 8 Then return  1 Else return  0
    End Get
  End Property

  ' Access to all values of the H07Cmd04 data array
  Friend Property H07Cmd04() As Byte()
    Get
        ' Subcommand 4 frame or Nothing. Its fields run from index 8 to 35 and mix two-byte
        ' values, single bytes and two flag bytes.
        Return maData4
    End Get
    Private Set
        maData4 = Value
    End Set
  End Property

  ' Read access for property GetUFanSetPointHigh
  Friend ReadOnly Property GetUFanSetPointHigh() As Single
    Get
        ' Unsigned, with the high byte at 8 and the low byte at 9; the next value starts at 10.
        Return Byte2UInt(maData4(0 + 8), maData4(1 + 8))
    End Get
  End Property

  ' Read access for property GetUFanSetPointLow
  Friend ReadOnly Property GetUFanSetPointLow() As Single
    Get
        Return Byte2UInt(maData4(0 + 10), maData4(1 + 10))
    End Get
  End Property

  ' Read access for property GetFanOnTime
  Friend ReadOnly Property GetFanOnTime() As Byte
    Get
        ' Indices 12 to 14 are single bytes returned as they are, and two-byte fields resume at
        ' 15.
        Return maData4(0 + 12)
    End Get
  End Property

  ' Read access for property GetFanOffTime
  Friend ReadOnly Property GetFanOffTime() As Byte
    Get
        Return maData4(0 + 13)
    End Get
  End Property

  ' Read access for property GetStaticFlowDevSetPoint
  Friend ReadOnly Property GetStaticFlowDevSetPoint() As Byte
    Get
        Return maData4(0 + 14)
    End Get
  End Property

  ' Read access for property GetFailureDelaySetPoint
  Friend ReadOnly Property GetFailureDelaySetPoint() As Single
    Get
        Return Byte2UInt(maData4(0 + 15), maData4(1 + 15))
    End Get
  End Property

  ' Read access for property GetAltitude
  Friend ReadOnly Property GetAltitude() As Single
    Get
        ' Read as signed 16-bit through Byte2Int, unlike the unsigned fields around it: bytes 255,
        ' 156 give 65436 - 65536 = -100.
        Return Byte2Int(maData4(0 + 17), maData4(1 + 17))
    End Get
  End Property

  ' Read access for property GetAirPressureSetPoint
  Friend ReadOnly Property GetAirPressureSetPoint() As Single
    Get
        Return Byte2UInt(maData4(0 + 19), maData4(1 + 19))
    End Get
  End Property

  ' Read access for property GetSmokeValue10SetPoint
  Friend ReadOnly Property GetSmokeValue10SetPoint() As Single
    Get
        Return Byte2UInt(maData4(0 + 21), maData4(1 + 21))
    End Get
  End Property

  ' Read access for property GetAlarmDelaySetPoint
  Friend ReadOnly Property GetAlarmDelaySetPoint() As Byte
    Get
        ' Single bytes at 23 to 25, followed by unsigned two-byte values at 26, 28, 30 and 32.
        Return maData4(0 + 23)
    End Get
  End Property

  ' Read access for property GetMainAlarmThreshold
  Friend ReadOnly Property GetMainAlarmThreshold() As Byte
    Get
        Return maData4(0 + 24)
    End Get
  End Property

  ' Read access for property GetPreAlarmThreshold
  Friend ReadOnly Property GetPreAlarmThreshold() As Byte
    Get
        Return maData4(0 + 25)
    End Get
  End Property

  ' Read access for property GetAlgoGradient1
  Friend ReadOnly Property GetAlgoGradient1() As Single
    Get
        Return Byte2UInt(maData4(0 + 26), maData4(1 + 26))
    End Get
  End Property

  ' Read access for property GetAlgoGradient2
  Friend ReadOnly Property GetAlgoGradient2() As Single
    Get
        Return Byte2UInt(maData4(0 + 28), maData4(1 + 28))
    End Get
  End Property

  ' Read access for property GetAlgoFilterFactor1
  Friend ReadOnly Property GetAlgoFilterFactor1() As Single
    Get
        Return Byte2UInt(maData4(0 + 30), maData4(1 + 30))
    End Get
  End Property

  ' Read access for property GetAlgoFilterFactor2
  Friend ReadOnly Property GetAlgoFilterFactor2() As Single
    Get
        Return Byte2UInt(maData4(0 + 32), maData4(1 + 32))
    End Get
  End Property

  ' Read access for property GetSingleHoleDetectionIsOn
  Friend ReadOnly Property GetSingleHoleDetectionIsOn() As Integer
    Get
        ' Byte 34 holds eight on/off switches, one per bit from value 1 to value 128, and each
        ' property returns 1 or 0.
        If (maData4(0 + 34) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetLogicSensIsOn
  Friend ReadOnly Property GetLogicSensIsOn() As Integer
    Get
        If (maData4(0 + 34) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFailureStorageIsOn
  Friend ReadOnly Property GetFailureStorageIsOn() As Integer
    Get
        If (maData4(0 + 34) And 4) = 4 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFanPowerSavingIsOn
  Friend ReadOnly Property GetFanPowerSavingIsOn() As Integer
    Get
        If (maData4(0 + 34) And 8) = 8 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFlowIsOn
  Friend ReadOnly Property GetFlowIsOn() As Integer
    Get
        If (maData4(0 + 34) And 16) = 16 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetDynFlowIsOn
  Friend ReadOnly Property GetDynFlowIsOn() As Integer
    Get
        If (maData4(0 + 34) And 32) = 32 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetLocalizationAlarmDelayIsOn
  Friend ReadOnly Property GetLocalizationAlarmDelayIsOn() As Integer
    Get
        If (maData4(0 + 34) And 64) = 64 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetNoFlowInitAfterFirstPowerOn
  Friend ReadOnly Property GetNoFlowInitAfterFirstPowerOn() As Integer
    Get
        If (maData4(0 + 34) And 128) = 128 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetSensitivityAdjustable
  Friend ReadOnly Property GetSensitivityAdjustable() As Integer
    Get
        ' Byte 35 uses bits 0 to 6 for seven Adjustable flags; bit 7 has no property.
        If (maData4(0 + 35) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetAirFlowLimitsAdjustable
  Friend ReadOnly Property GetAirFlowLimitsAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetAlarmDelayAdjustable
  Friend ReadOnly Property GetAlarmDelayAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 4) = 4 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFaultDelayAdjustable
  Friend ReadOnly Property GetFaultDelayAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 8) = 8 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFanVoltageAdjustable
  Friend ReadOnly Property GetFanVoltageAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 16) = 16 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetLogicSensAdjustable
  Friend ReadOnly Property GetLogicSensAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 32) = 32 Then return  1 Else return  0
    End Get
  End Property

  ' Read access for property GetFaultSavingAdjustable
  Friend ReadOnly Property GetFaultSavingAdjustable() As Integer
    Get
        If (maData4(0 + 35) And 64) = 64 Then return  1 Else return  0
    End Get
  End Property

  ' Access to all values of the H07Cmd05 data array
  Friend Property H07Cmd05() As Byte()
    Get
        ' Subcommand 5 frame or Nothing; its getters read indices 8 to 58.
        Return maData5
    End Get
    Private Set
        maData5 = Value
    End Set
  End Property

  ' TEM_GetTemperature
  Friend ReadOnly Property TEM_GetTemperature() As Single
    Get
        ' Float at 8 to 11. The raw value at 12 and 13 is unsigned, and the byte at 14 is signed
        ' through Byte2SByte.
        Return Byte2Float(maData5(0 + 8), maData5(1 + 8), maData5(2 + 8), maData5(3 + 8))
    End Get
  End Property

  ' TEM_GetTemperatureRAW
  Friend ReadOnly Property TEM_GetTemperatureRAW() As Single
    Get
        Return Byte2UInt(maData5(0 + 12), maData5(1 + 12))
    End Get
  End Property

  ' TEM_GetTemperatureDEZ
  Friend ReadOnly Property TEM_GetTemperatureDEZ() As Single
    Get
        Return Byte2SByte(maData5(0 + 14))
    End Get
  End Property

  ' TEM_GetTemperatureVar
  Friend ReadOnly Property TEM_GetTemperatureVar() As Single
    Get
        ' This float starts at 15. The floats of this frame start at 15, 20, 24, 29, 33, 37, 41,
        ' 45, 49 and 53, with state bytes between some of them.
        Return Byte2Float(maData5(0 + 15), maData5(1 + 15), maData5(2 + 15), maData5(3 + 15))
    End Get
  End Property

  ' TEM_GetState
  Friend ReadOnly Property TEM_GetState() As String
    Get
        ' State bytes are returned as eight-character strings of 0 and 1, most significant bit
        ' first, through Byte2Bit8, so a byte of 6 reads as "00000110".
        Return Byte2Bit8(maData5(0 + 19))
    End Get
  End Property

  ' ANM_GetStatValue
  Friend ReadOnly Property ANM_GetStatValue() As Single
    Get
        Return Byte2Float(maData5(0 + 20), maData5(1 + 20), maData5(2 + 20), maData5(3 + 20))
    End Get
  End Property

  ' ANM_GetDynValue
  Friend ReadOnly Property ANM_GetDynValue() As Single
    Get
        Return Byte2Float(maData5(0 + 24), maData5(1 + 24), maData5(2 + 24), maData5(3 + 24))
    End Get
  End Property

  ' ANM_GetState
  Friend ReadOnly Property ANM_GetState() As String
    Get
        Return Byte2Bit8(maData5(0 + 28))
    End Get
  End Property

  ' FL_GetCorrValue
  Friend ReadOnly Property FL_GetCorrValue() As Single
    Get
        Return Byte2Float(maData5(0 + 29), maData5(1 + 29), maData5(2 + 29), maData5(3 + 29))
    End Get
  End Property

  ' GetFlowRefValue
  Friend ReadOnly Property GetFlowRefValue() As Single
    Get
        Return Byte2Float(maData5(0 + 33), maData5(1 + 33), maData5(2 + 33), maData5(3 + 33))
    End Get
  End Property

  ' GetFlowSetPoint
  Friend ReadOnly Property GetFlowSetPoint() As Single
    Get
        Return Byte2Float(maData5(0 + 37), maData5(1 + 37), maData5(2 + 37), maData5(3 + 37))
    End Get
  End Property

  ' GetAirTemperatureSetPoint
  Friend ReadOnly Property GetAirTemperatureSetPoint() As Single
    Get
        Return Byte2Float(maData5(0 + 41), maData5(1 + 41), maData5(2 + 41), maData5(3 + 41))
    End Get
  End Property

  ' GetAbsCoeffMassToFlow
  Friend ReadOnly Property GetAbsCoeffMassToFlow() As Single
    Get
        Return Byte2Float(maData5(0 + 45), maData5(1 + 45), maData5(2 + 45), maData5(3 + 45))
    End Get
  End Property

  ' GetLinCoeffMassToFlow
  Friend ReadOnly Property GetLinCoeffMassToFlow() As Single
    Get
        Return Byte2Float(maData5(0 + 49), maData5(1 + 49), maData5(2 + 49), maData5(3 + 49))
    End Get
  End Property

  ' GetSqrCoeffMassToFlow
  Friend ReadOnly Property GetSqrCoeffMassToFlow() As Single
    Get
        Return Byte2Float(maData5(0 + 53), maData5(1 + 53), maData5(2 + 53), maData5(3 + 53))
    End Get
  End Property

  ' FL_GetState
  Friend ReadOnly Property FL_GetState() As String
    Get
        Return Byte2Bit8(maData5(0 + 57))
    End Get
  End Property

  ' CTRL_GetTemperatureIsHigh
  Friend ReadOnly Property CTRL_GetTemperatureIsHigh() As Integer
    Get
        ' Byte 58 has four flags in bits 0 to 3, shared between the two CTRL properties and the
        ' two FL properties below.
        If (maData5(0 + 58) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' CTRL_GetTemperatureIsLow
  Friend ReadOnly Property CTRL_GetTemperatureIsLow() As Integer
    Get
        If (maData5(0 + 58) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' FL_GetOp
  Friend ReadOnly Property FL_GetOp() As Integer
    Get
        If (maData5(0 + 58) And 4) = 4 Then return  1 Else return  0
    End Get
  End Property

  ' FL_GetFlowInitIsActive
  Friend ReadOnly Property FL_GetFlowInitIsActive() As Integer
    Get
        If (maData5(0 + 58) And 8) = 8 Then return  1 Else return  0
    End Get
  End Property

  ' Access to all values of the H07Cmd06 data array
  Friend Property H07Cmd06() As Byte()
    Get
        ' Subcommand 6 frame or Nothing; its getters read indices 8 to 37.
        Return maData6
    End Get
    Private Set
        maData6 = Value
    End Set
  End Property

  ' SM_GetSmokeMeasureInterval
  Friend ReadOnly Property SM_GetSmokeMeasureInterval() As Byte
    Get
        Return maData6(0 + 8)
    End Get
  End Property

  ' GetChamberValue
  Friend ReadOnly Property GetChamberValue() As Single
    Get
        ' Two-byte unsigned values start at 9, right after the single interval byte at 8, and
        ' continue at 11, 13, 15 and 17.
        Return Byte2UInt(maData6(0 + 9), maData6(1 + 9))
    End Get
  End Property

  ' GetOffsetSetting
  Friend ReadOnly Property GetOffsetSetting() As Single
    Get
        Return Byte2UInt(maData6(0 + 11), maData6(1 + 11))
    End Get
  End Property

  ' SM_GetSmokeValueRAW
  Friend ReadOnly Property SM_GetSmokeValueRAW() As Single
    Get
        Return Byte2UInt(maData6(0 + 13), maData6(1 + 13))
    End Get
  End Property

  ' SM_GetChamberValue
  Friend ReadOnly Property SM_GetChamberValue() As Single
    Get
        Return Byte2UInt(maData6(0 + 15), maData6(1 + 15))
    End Get
  End Property

  ' SM_GetSmokeValueMax
  Friend ReadOnly Property SM_GetSmokeValueMax() As Single
    Get
        Return Byte2UInt(maData6(0 + 17), maData6(1 + 17))
    End Get
  End Property

  ' SM_GetChamberValueRatio
  Friend ReadOnly Property SM_GetChamberValueRatio() As Single
    Get
        ' The ratio at 19 and 20 is signed through Byte2Int, so bytes 255, 255 read as -1.
        Return Byte2Int(maData6(0 + 19), maData6(1 + 19))
    End Get
  End Property

  ' SM_GetState
  Friend ReadOnly Property SM_GetState() As String
    Get
        Return Byte2Bit8(maData6(0 + 21))
    End Get
  End Property

  ' SM_GetUCapT1
  Friend ReadOnly Property SM_GetUCapT1() As Single
    Get
        ' Two-byte unsigned values at 22, 24, 26 and 28, after the state byte at 21.
        Return Byte2UInt(maData6(0 + 22), maData6(1 + 22))
    End Get
  End Property

  ' SM_GetUCapT2
  Friend ReadOnly Property SM_GetUCapT2() As Single
    Get
        Return Byte2UInt(maData6(0 + 24), maData6(1 + 24))
    End Get
  End Property

  ' SM_GetLastDarkValue
  Friend ReadOnly Property SM_GetLastDarkValue() As Single
    Get
        Return Byte2UInt(maData6(0 + 26), maData6(1 + 26))
    End Get
  End Property

  ' SM_GetLastObscurationValue
  Friend ReadOnly Property SM_GetLastObscurationValue() As Single
    Get
        Return Byte2UInt(maData6(0 + 28), maData6(1 + 28))
    End Get
  End Property

  ' LOC_GetFirePlace
  Friend ReadOnly Property LOC_GetFirePlace() As Byte
    Get
        ' Single byte at 30, then two-byte unsigned values at 31 and 33, and single bytes at 35
        ' and 36.
        Return maData6(0 + 30)
    End Get
  End Property

  ' LOC_GetFirePlaceSuckTime
  Friend ReadOnly Property LOC_GetFirePlaceSuckTime() As Single
    Get
        Return Byte2UInt(maData6(0 + 31), maData6(1 + 31))
    End Get
  End Property

  ' LOC_GetSmokeValue
  Friend ReadOnly Property LOC_GetSmokeValue() As Single
    Get
        Return Byte2UInt(maData6(0 + 33), maData6(1 + 33))
    End Get
  End Property

  ' LOC_GetSmokeValueRatio
  Friend ReadOnly Property LOC_GetSmokeValueRatio() As Byte
    Get
        Return maData6(0 + 35)
    End Get
  End Property

  ' LOC_GetState
  Friend ReadOnly Property LOC_GetState() As String
    Get
        Return Byte2Bit8(maData6(0 + 36))
    End Get
  End Property

  ' LocalizationInProgress
  Friend ReadOnly Property LocalizationInProgress() As Integer
    Get
        ' Reads bit 0 of the same byte 36 that LOC_GetState shows as a string, so this value
        ' always equals the last character of that string.
        If (maData6(0 + 36) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' LOC_IsActive
  Friend ReadOnly Property LOC_IsActive() As Integer
    Get
        ' Byte 37: bit 0 gives LOC_IsActive and bit 1 gives LOC_GetLearningIsOn.
        If (maData6(0 + 37) And 1) = 1 Then return  1 Else return  0
    End Get
  End Property

  ' LOC_GetLearningIsOn
  Friend ReadOnly Property LOC_GetLearningIsOn() As Integer
    Get
        If (maData6(0 + 37) And 2) = 2 Then return  1 Else return  0
    End Get
  End Property

  ' Access to all values of the H07Cmd07 data array
  Friend Property H07Cmd07() As Byte()
    Get
        ' Subcommand 7 frame or Nothing. All thirteen getters of this frame read two-byte unsigned
        ' values at the even indices 8 to 32.
        Return maData7
    End Get
    Private Set
        maData7 = Value
    End Set
  End Property

  ' GetSuckTime1Max
  Friend ReadOnly Property GetSuckTime1Max() As Single
    Get
        ' Max comes before Min for each of the five suck times, at 8 and 10, 12 and 14, and so on
        ' up to 26.
        Return Byte2UInt(maData7(0 + 8), maData7(1 + 8))
    End Get
  End Property

  ' GetSuckTime1Min
  Friend ReadOnly Property GetSuckTime1Min() As Single
    Get
        Return Byte2UInt(maData7(0 + 10), maData7(1 + 10))
    End Get
  End Property

  ' GetSuckTime2Max
  Friend ReadOnly Property GetSuckTime2Max() As Single
    Get
        Return Byte2UInt(maData7(0 + 12), maData7(1 + 12))
    End Get
  End Property

  ' GetSuckTime2Min
  Friend ReadOnly Property GetSuckTime2Min() As Single
    Get
        Return Byte2UInt(maData7(0 + 14), maData7(1 + 14))
    End Get
  End Property

  ' GetSuckTime3Max
  Friend ReadOnly Property GetSuckTime3Max() As Single
    Get
        Return Byte2UInt(maData7(0 + 16), maData7(1 + 16))
    End Get
  End Property

  ' GetSuckTime3Min
  Friend ReadOnly Property GetSuckTime3Min() As Single
    Get
        Return Byte2UInt(maData7(0 + 18), maData7(1 + 18))
    End Get
  End Property

  ' GetSuckTime4Max
  Friend ReadOnly Property GetSuckTime4Max() As Single
    Get
        Return Byte2UInt(maData7(0 + 20), maData7(1 + 20))
    End Get
  End Property

  ' GetSuckTime4Min
  Friend ReadOnly Property GetSuckTime4Min() As Single
    Get
        Return Byte2UInt(maData7(0 + 22), maData7(1 + 22))
    End Get
  End Property

  ' GetSuckTime5Max
  Friend ReadOnly Property GetSuckTime5Max() As Single
    Get
        Return Byte2UInt(maData7(0 + 24), maData7(1 + 24))
    End Get
  End Property

  ' GetSuckTime5Min
  Friend ReadOnly Property GetSuckTime5Min() As Single
    Get
        Return Byte2UInt(maData7(0 + 26), maData7(1 + 26))
    End Get
  End Property

  ' GetBlowTime
  Friend ReadOnly Property GetBlowTime() As Single
    Get
        Return Byte2UInt(maData7(0 + 28), maData7(1 + 28))
    End Get
  End Property

  ' GetBlowFanVoltage
  Friend ReadOnly Property GetBlowFanVoltage() As Single
    Get
        Return Byte2UInt(maData7(0 + 30), maData7(1 + 30))
    End Get
  End Property

  ' GetSuckFanLocVoltage
  Friend ReadOnly Property GetSuckFanLocVoltage() As Single
    Get
        Return Byte2UInt(maData7(0 + 32), maData7(1 + 32))
    End Get
  End Property

  ' Access to all values of the H07Cmd08 data array
  Friend Property H07Cmd08() As Byte()
    Get
        ' Subcommand 8 frame or Nothing; its getters read indices 8 to 52.
        Return maData8
    End Get
    Private Set
        maData8 = Value
    End Set
  End Property

  ' FAN_No
  Friend ReadOnly Property FAN_No() As Byte
    Get
        ' Single byte at 8. The state byte at 9 is returned as a bit string, and the voltage at 10
        ' and 11 is unsigned.
        Return maData8(0 + 8)
    End Get
  End Property

  ' FAN_GetState
  Friend ReadOnly Property FAN_GetState() As String
    Get
        Return Byte2Bit8(maData8(0 + 9))
    End Get
  End Property

  ' FAN_GetVoltage
  Friend ReadOnly Property FAN_GetVoltage() As Single
    Get
        Return Byte2UInt(maData8(0 + 10), maData8(1 + 10))
    End Get
  End Property

  ' io_GetFanPWM
  Friend ReadOnly Property io_GetFanPWM() As Byte
    Get
        ' Single bytes at 12 and 15 around the unsigned offset at 13 and 14, then a state byte at
        ' 16.
        Return maData8(0 + 12)
    End Get
  End Property

  ' opt_GetOffset
  Friend ReadOnly Property opt_GetOffset() As Single
    Get
        Return Byte2UInt(maData8(0 + 13), maData8(1 + 13))
    End Get
  End Property

  ' opt_GetPotSetting
  Friend ReadOnly Property opt_GetPotSetting() As Byte
    Get
        Return maData8(0 + 15)
    End Get
  End Property

  ' opt_GetState
  Friend ReadOnly Property opt_GetState() As String
    Get
        Return Byte2Bit8(maData8(0 + 16))
    End Get
  End Property

  ' io_GetUAdjLuft
  Friend ReadOnly Property io_GetUAdjLuft() As Single
    Get
        Return Byte2UInt(maData8(0 + 17), maData8(1 + 17))
    End Get
  End Property

  ' GetNumberOfResets
  Friend ReadOnly Property GetNumberOfResets() As Single
    Get
        ' Four-byte unsigned counters at 19, 23 and 27, high byte first. Byte2ULong builds each as
        ' a Double, which is narrowed to Single here; counts above 16777216 can come back rounded,
        ' since Single holds 24 significant bits.
        Return CSng(Byte2ULong(maData8(0 + 19), maData8(1 + 19), maData8(2 + 19), maData8(3 + 19)))
    End Get
  End Property

  ' GetNumberOfParWrites
  Friend ReadOnly Property GetNumberOfParWrites() As Single
    Get
        Return CSng(Byte2ULong(maData8(0 + 23), maData8(1 + 23), maData8(2 + 23), maData8(3 + 23)))
    End Get
  End Property

  ' GetNumberOfMsgWrites
  Friend ReadOnly Property GetNumberOfMsgWrites() As Single
    Get
        Return CSng(Byte2ULong(maData8(0 + 27), maData8(1 + 27), maData8(2 + 27), maData8(3 + 27)))
    End Get
  End Property

  ' PAR_GetState
  Friend ReadOnly Property PAR_GetState() As String
    Get
        ' Byte 31 as a bit string; byte 32 is returned raw by cpu_GetResetState.
        Return Byte2Bit8(maData8(0 + 31))
    End Get
  End Property

  ' cpu_GetResetState
  Friend ReadOnly Property cpu_GetResetState() As Byte
    Get
        Return maData8(0 + 32)
    End Get
  End Property

  ' CTRL_GetMessages
  Friend ReadOnly Property CTRL_GetMessages() As String
    Get
        ' Two bytes, 33 and 34, become a 16-character bit string split by a dot, high byte first,
        ' so bytes 1, 128 give "00000001.10000000". The five properties below read the pairs at
        ' 35, 37, 39, 41 and 43 in the same way.
        Return Byte2Bit16(maData8(0 + 33), maData8(1 + 33), ".")
    End Get
  End Property

  ' PAR_GetSavedMessages
  Friend ReadOnly Property PAR_GetSavedMessages() As String
    Get
        Return Byte2Bit16(maData8(0 + 35), maData8(1 + 35), ".")
    End Get
  End Property

  ' CTRL_GetValidMessageMask
  Friend ReadOnly Property CTRL_GetValidMessageMask() As String
    Get
        Return Byte2Bit16(maData8(0 + 37), maData8(1 + 37), ".")
    End Get
  End Property

  ' CTRL_GetFailures
  Friend ReadOnly Property CTRL_GetFailures() As String
    Get
        Return Byte2Bit16(maData8(0 + 39), maData8(1 + 39), ".")
    End Get
  End Property

  ' PAR_GetSavedFailures
  Friend ReadOnly Property PAR_GetSavedFailures() As String
    Get
        Return Byte2Bit16(maData8(0 + 41), maData8(1 + 41), ".")
    End Get
  End Property

  ' CTRL_GetValidFailureMask
  Friend ReadOnly Property CTRL_GetValidFailureMask() As String
    Get
        Return Byte2Bit16(maData8(0 + 43), maData8(1 + 43), ".")
    End Get
  End Property

  ' io_GetBargraphLevel
  Friend ReadOnly Property io_GetBargraphLevel() As Byte
    Get
        Return maData8(0 + 45)
    End Get
  End Property

  ' io_GetOpLED
  Friend ReadOnly Property io_GetOpLED() As Integer
    Get
        ' Byte 46 packs four two-bit LED fields from the low end: Op in bits 0-1, Fail in 2-3,
        ' PreAlarm in 4-5 and Alarm in 6-7. Each property masks its pair and maps the four masked
        ' values to 0 to 3. With byte 46 = 155, Op gives 155 And 3 = 3, Fail gives 155 And 12 = 8,
        ' so 2, PreAlarm 16, so 1, and Alarm 128, so 2.
        Select Case maData8(0 + 46) And 3
            Case 0
                Return  0
            Case 1
                Return  1
            Case 2
                Return  2
            Case 3
                Return  3
            Case Else
           Return  -1
        End Select
    End Get
  End Property

  ' io_GetFailLED
  Friend ReadOnly Property io_GetFailLED() As Integer
    Get
        ' Mask 12 keeps bits 2 and 3. The case values 0, 4, 8 and 12 are the pair shifted left by
        ' two, so the result equals the masked value divided by 4.
        Select Case maData8(0 + 46) And 12
            Case 0
            Return  0
            Case 4
            Return  1
            Case 8
            Return  2
            Case 12
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetPreAlarmLED
  Friend ReadOnly Property io_GetPreAlarmLED() As Integer
    Get
        ' Mask 48 keeps bits 4 and 5, and the result equals the masked value divided by 16.
        Select Case maData8(0 + 46) And 48
            Case 0
            Return  0
            Case 16
            Return  1
            Case 32
            Return  2
            Case 48
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetAlarmLED
  Friend ReadOnly Property io_GetAlarmLED() As Integer
    Get
        ' Mask 192 keeps bits 6 and 7, and 64, 128 and 192 map to 1, 2 and 3.
        Select Case maData8(0 + 46) And 192
            Case 0
            Return  0
            Case 64
            Return  1
            Case 128
            Return  2
            Case 192
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED1
  Friend ReadOnly Property io_GetBargraphLED1() As Integer
    Get
        ' The bargraph LEDs use the same two-bit packing: LEDs 1 to 4 in byte 47, 5 to 8 in byte
        ' 48, and 9 and 10 in the low half of byte 49.
        Select Case maData8(0 + 47) And 3
            Case 0
            Return  0
            Case 1
            Return  1
            Case 2
            Return  2
            Case 3
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED2
  Friend ReadOnly Property io_GetBargraphLED2() As Integer
    Get
        Select Case maData8(0 + 47) And 12
            Case 0
            Return  0
            Case 4
            Return  1
            Case 8
            Return  2
            Case 12
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED3
  Friend ReadOnly Property io_GetBargraphLED3() As Integer
    Get
        Select Case maData8(0 + 47) And 48
            Case 0
            Return  0
            Case 16
            Return  1
            Case 32
            Return  2
            Case 48
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED4
  Friend ReadOnly Property io_GetBargraphLED4() As Integer
    Get
        Select Case maData8(0 + 47) And 192
            Case 0
            Return  0
            Case 64
            Return  1
            Case 128
            Return  2
            Case 192
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED5
  Friend ReadOnly Property io_GetBargraphLED5() As Integer
    Get
        ' LED 5 takes bits 0-1 of byte 48, the same position LED 1 has in byte 47.
        Select Case maData8(0 + 48) And 3
            Case 0
            Return  0
            Case 1
            Return  1
            Case 2
            Return  2
            Case 3
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED6
  Friend ReadOnly Property io_GetBargraphLED6() As Integer
    Get
        Select Case maData8(0 + 48) And 12
            Case 0
            Return  0
            Case 4
            Return  1
            Case 8
            Return  2
            Case 12
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED7
  Friend ReadOnly Property io_GetBargraphLED7() As Integer
    Get
        Select Case maData8(0 + 48) And 48
            Case 0
            Return  0
            Case 16
            Return  1
            Case 32
            Return  2
            Case 48
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED8
  Friend ReadOnly Property io_GetBargraphLED8() As Integer
    Get
        Select Case maData8(0 + 48) And 192
            Case 0
            Return  0
            Case 64
            Return  1
            Case 128
            Return  2
            Case 192
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED9
  Friend ReadOnly Property io_GetBargraphLED9() As Integer
    Get
        ' LEDs 9 and 10 use bits 0 to 3 of byte 49, and the fire place LEDs take the rest of that
        ' byte.
        Select Case maData8(0 + 49) And 3
            Case 0
            Return  0
            Case 1
            Return  1
            Case 2
            Return  2
            Case 3
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetBargraphLED10
  Friend ReadOnly Property io_GetBargraphLED10() As Integer
    Get
        Select Case maData8(0 + 49) And 12
            Case 0
            Return  0
            Case 4
            Return  1
            Case 8
            Return  2
            Case 12
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetFirePlaceLED1
  Friend ReadOnly Property io_GetFirePlaceLED1() As Integer
    Get
        ' Fire place LEDs 1 and 2 fill bits 4 to 7 of byte 49, and LEDs 3 to 5 use bits 0 to 5 of
        ' byte 50; bits 6 and 7 of byte 50 have no property.
        Select Case maData8(0 + 49) And 48
            Case 0
            Return  0
            Case 16
            Return  1
            Case 32
            Return  2
            Case 48
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetFirePlaceLED2
  Friend ReadOnly Property io_GetFirePlaceLED2() As Integer
    Get
        Select Case maData8(0 + 49) And 192
            Case 0
            Return  0
            Case 64
            Return  1
            Case 128
            Return  2
            Case 192
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetFirePlaceLED3
  Friend ReadOnly Property io_GetFirePlaceLED3() As Integer
    Get
        Select Case maData8(0 + 50) And 3
            Case 0
            Return  0
            Case 1
            Return  1
            Case 2
            Return  2
            Case 3
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetFirePlaceLED4
  Friend ReadOnly Property io_GetFirePlaceLED4() As Integer
    Get
        Select Case maData8(0 + 50) And 12
            Case 0
            Return  0
            Case 4
            Return  1
            Case 8
            Return  2
            Case 12
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetFirePlaceLED5
  Friend ReadOnly Property io_GetFirePlaceLED5() As Integer
    Get
        Select Case maData8(0 + 50) And 48
            Case 0
            Return  0
            Case 16
            Return  1
            Case 32
            Return  2
            Case 48
            Return  3
            Case Else
            Return  -1
        End Select
    End Get
  End Property

  ' io_GetAlarmRelState
  Friend ReadOnly Property io_GetAlarmRelState() As Integer
    Get
        ' Byte 51 holds eight single-bit flags, values 1 to 128, each returned as 1 or 0. With
        ' byte 51 = 12, only io_GetFan1State and io_GetFan2State give 1.
        If (maData8(0 + 51) And 1) = 1 Then  return  1 Else  return  0
    End Get
  End Property

  ' io_GetFailRelState
  Friend ReadOnly Property io_GetFailRelState() As Integer
    Get
        If (maData8(0 + 51) And 2) = 2 Then  return  1 Else  return  0
    End Get
  End Property

  ' io_GetFan1State
  Friend ReadOnly Property io_GetFan1State() As Integer
    Get
        If (maData8(0 + 51) And 4) = 4 Then  return  1 Else  return  0
    End Get
  End Property

  ' io_GetFan2State
  Friend ReadOnly Property io_GetFan2State() As Integer
    Get
        If (maData8(0 + 51) And 8) = 8 Then  return  1 Else  return  0
    End Get
  End Property

  ' CTRL_GetMsgResetState
  Friend ReadOnly Property CTRL_GetMsgResetState() As Integer
    Get
        If (maData8(0 + 51) And 16) = 16 Then  return  1 Else  return  0
    End Get
  End Property

  ' CTRL_GetAlarmResetState
  Friend ReadOnly Property CTRL_GetAlarmResetState() As Integer
    Get
        If (maData8(0 + 51) And 32) = 32 Then  return   1 Else  return  0
    End Get
  End Property

  ' FAN_GetPowerSavingIsActive
  Friend ReadOnly Property FAN_GetPowerSavingIsActive() As Integer
    Get
        If (maData8(0 + 51) And 64) = 64 Then  return  1 Else  return  0
    End Get
  End Property

  ' FAN_Err
  Friend ReadOnly Property FAN_Err() As Integer
    Get
        If (maData8(0 + 51) And 128) = 128 Then  return   1 Else  return  0
    End Get
  End Property

  ' FAN_Busy
  Friend ReadOnly Property FAN_Busy() As Integer
    Get
        ' Byte 52: bit 0 gives FAN_Busy and bit 1 gives FAN_Low; the other bits have no property.
        If (maData8(0 + 52) And 1) = 1 Then  return  1 Else  return  0
    End Get
  End Property

  ' FAN_Low
  Friend ReadOnly Property FAN_Low() As Integer
    Get
        If (maData8(0 + 52) And 2) = 2 Then  return  1 Else  return  0
    End Get
  End Property    

#End Region

#Region " Datenkonvertierungs-Funktionen "
  ''' <summary>
  ''' Turns two bytes, high byte first, into a signed 16-bit value held in a Single, with range
  ''' -32768 to 32767.
  ''' </summary>
  Public Function Byte2Int(ByVal HiByte As Byte, ByVal LoByte As Byte) As Single
    Dim TempSingl As Single

    ' HiByte * 256 is evaluated as Integer, so it cannot overflow a Byte: bytes 128, 0 give 32768
    ' before the sign step.
    TempSingl = HiByte * 256 + LoByte
    ' A high byte above 127 means the sign bit is set, so 65536 is subtracted: 128, 0 becomes
    ' 32768 - 65536 = -32768, and 255, 255 becomes -1.
    If HiByte > 127 Then TempSingl = TempSingl - 65536 ' negativ? ->  2er-Komplement biden und umrechnen
    Return TempSingl
  End Function
  ''' <summary>
  ''' Same sum without the sign step, with range 0 to 65535.
  ''' </summary>
  Public Function Byte2UInt(ByVal HiByte As Byte, ByVal LoByte As Byte) As Single
      Dim TempSingl As Single
      TempSingl = HiByte * 256 + LoByte
      Return TempSingl
  End Function
  ''' <summary>
  ''' Joins four bytes, most significant first, into an unsigned 32-bit value held in a Double, with
  ''' range 0 to 4294967295.
  ''' </summary>
  Public Function Byte2ULong(ByVal n1 As Byte, ByVal n2 As Byte, ByVal n3 As Byte, ByVal n4 As Byte) As Double
      Dim TempDbl As Double
      ' The Double literals make every product a Double, so bytes 255, 255, 255, 255 give
      ' 4294967295 without Integer overflow.
      TempDbl = n1 * 16777216.0 + n2 * 65536.0 + n3 * 256.0 + n4
      Return TempDbl
  End Function
  ''' <summary>
  ''' Decodes four bytes, most significant first, as 1 sign bit, 8 exponent bits with bias 127 and
  ''' 23 fraction bits. Bytes 63, 128, 0, 0 give exponent 127 - 127 = 0 and fraction 0, so 1.0.
  ''' Bytes 192, 0, 0, 0 have the sign bit set and exponent 128, giving -2.0.
  ''' </summary>
  Public Function Byte2Float(ByVal n1 As Byte, ByVal n2 As Byte, ByVal n3 As Byte, ByVal n4 As Byte) As Single
      Dim lbin As Long
      Dim IsPos As Integer
      ' Umwandeln von 4 Bytes in MBF-Single (Format (BYTES)hhhh xEEE xEEE xEEE xEEEE xMMM xMMM xMMM) nach Dez-Single
    If n1 = 0 And n2 = 0 And n3 = 0 And n4 = 0 Then Return 0.0
    ' All-zero input has already returned 0.0, because the formula below always adds the implicit
    ' 1 and could never produce zero. The sign bit is dropped here and the rest is joined into a
    ' 31-bit integer: the top 8 bits are the exponent and the lower 23 the fraction. For 63, 128,
    ' 0, 0 this is 63*16777216 + 128*65536 = 1065353216.
    lbin = CLng((n1 And 127) * 16777216.0 + n2 * 65536.0 + n3 * 256.0 + n4)
    ' The sign comes only from bit 7 of the first byte and multiplies the result by +1 or -1.
    If n1 > 127 Then
        IsPos = -1
    Else
        IsPos = 1
    End If
    ' Int(lbin / 8388608) shifts the exponent down: 1065353216 / 8388608 = 127, and minus the bias
    ' 127 this gives 2^0. lbin And 8388607 keeps the 23 fraction bits, which are divided by
    ' 8388608 and added to the implicit 1, so 1065353216 yields 1 * (1 + 0) = 1.0.
    Return CSng(IsPos * 2 ^ (Int((lbin) / 8388608.0) - 127) * (1 + Int(lbin And 8388607) / 8388608.0))
  End Function
  ''' <summary>
  ''' Renders one byte as eight characters of 0 and 1, bit 7 first, so 160 gives "10100000".
  ''' </summary>
  Public Function Byte2Bit8(ByVal n As Byte) As String
    Dim ZaeD As Integer
    Dim sRet As String

    sRet = ""
        ' Counting down writes the most significant bit first.
        For ZaeD = 7 To 0 Step -1
            ' 2 ^ ZaeD is a Double power, so CInt turns it back into the mask 128, 64 and so on
            ' down to 1 before the And.
            If (n And CInt(2 ^ ZaeD)) = CInt(2 ^ ZaeD) Then
                sRet += "1"
            Else
                sRet += "0"
            End If
        Next
    Return sRet
  End Function

  ''' <summary>
  ''' Splits a value from 0 to 65535 into high and low bytes through the ByRef arguments. It returns
  ''' 0 on success, -2 when the value is out of range with both bytes left untouched, and -1 on any
  ''' exception.
  ''' </summary>
  Public Function UInt2Byte(ByVal lngValue As Long, ByRef bytHighByte As Byte, ByRef bytLowByte As Byte) As Integer
    Try
      ' The range is checked before any conversion, so CByte below cannot overflow; 65536 or -1
      ' returns -2.
      If (lngValue < 0) Or (lngValue > 65535) Then    ' ausserhalb Wertebereich?
        Return -2
      End If
      ' Subtracting the remainder first makes the division exact: 300 gives (300 - 44) / 256 = 1
      ' as the high byte.
      bytHighByte = CByte((lngValue - lngValue Mod 256) / 256)
      ' Mod 256 keeps the low eight bits, so 300 gives 44 and 65535 gives 255.
      bytLowByte = CByte(lngValue Mod 256)
      Return 0
    Catch ex As Exception
      Return -1
    End Try
  End Function

  ''' <summary>
  ''' Like Byte2Bit8 for two bytes: the high byte's bits come first, then Separator, then the low
  ''' byte's bits, each most significant bit first.
  ''' </summary>
  Public Function Byte2Bit16(ByVal HiByte As Byte, ByVal LoByte As Byte, ByVal Separator As String) As String
    Dim ZaeD As Integer
    Dim sRet As String
    sRet = ""
    For ZaeD = 7 To 0 Step -1
        If (HiByte And CInt(2 ^ ZaeD)) = CInt(2 ^ ZaeD) Then
            sRet += "1"
        Else
            sRet += "0"
        End If
    Next
        ' The separator goes only between the two bytes, never before or after them.
        sRet += Separator
    For ZaeD = 7 To 0 Step -1
        If (LoByte And CInt(2 ^ ZaeD)) = CInt(2 ^ ZaeD) Then
            sRet += "1"
        Else
            sRet += "0"
        End If
    Next
    Return sRet
    End Function

    ''' <summary>
    ''' Reads one byte as signed two's complement: 0 to 127 stay as they are, and 128 to 255 map to
    ''' -128 to -1.
    ''' </summary>
    Public Function Byte2SByte(ByVal UByte As Byte) As Single
        Dim Dummy As Single
        Dummy = UByte
        ' For example, 200 becomes 200 - 256 = -56.
        If UByte > 127 Then Dummy -= 256.0
        Return Dummy
    End Function
#End Region

End Class
