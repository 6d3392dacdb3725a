' Decodes binary reply frames from a multisensor with device number 24 into typed properties that
' callers read after each call. DataDecoder is the only entry point. It finds the header offset
' and checks the device number and serial. It keeps the raw frame for commands 2, 4, 5, 7 and 8,
' then passes a copy of the frame without its last 11 bytes to the matching DecoderCmdNN. Each
' decoder lays a packed sequential structure over the bytes through ByteArrayToStruct and copies
' the fields into properties with private setters, splitting bit fields into Boolean arrays and
' formatting version numbers as text. SerialNumber is the shared state: only replies 1 and 2 can
' change it, and a change clears the cached raw replies. A sensor must therefore be adopted with
' reply 1 or 2 before its other replies are accepted.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Collections.Generic

''' <summary>
''' Holds the last decoded state of one sensor. DataDecoder never resets a decoded property, so each
''' value stays until a later reply of the same command overwrites it, even after a sensor change.
''' </summary>
Public Class clsTMuSData

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' These four values start as placeholder texts and a default date. No decoder in this class
    ''' reads or writes them, so they hold only what callers store.
    ''' </summary>
    Private mDeviceName As String = "DeviceName"
    Private mDeviceType As String = "DeviceType"
    Private mDeviceSaveName As String = "SaveName"
    ''' <summary>
    ''' Starts as the default Date value, midnight of 1 January of year 1, until a caller assigns
    ''' one.
    ''' </summary>
    Private mDeviceTimeStamp As Date

    ''' <summary>
    ''' Unlike the decoded properties further down, these four have Friend setters, so any code in
    ''' the assembly may change them at any time.
    ''' </summary>
    Friend Property DeviceName() As String
        Get
            Return mDeviceName
        End Get
        Set(ByVal Value As String)
            mDeviceName = Value
        End Set
    End Property

    Friend Property DeviceType() As String
        Get
            Return mDeviceType
        End Get
        Set(ByVal Value As String)
            mDeviceType = Value
        End Set
    End Property

    Friend Property DeviceSaveName() As String
        Get
            Return mDeviceSaveName
        End Get
        Set(ByVal Value As String)
            mDeviceSaveName = Value
        End Set
    End Property

    Friend Property DeviceTimeStamp() As Date
        Get
            Return mDeviceTimeStamp
        End Get
        Set(ByVal Value As Date)
            mDeviceTimeStamp = Value
        End Set
    End Property


    ''' <summary>
    ''' Verarbeiten des Datenstromes
    ''' </summary>
    ''' <returns> = 0    OK
    '''         > 0    Neue Ergebnisse verfügbar
    '''         = -1   Allgemeiner Fehler
    '''         = -2   Gerätetype stimmt nicht
    '''         = -3   Seriennummer stimmt nicht
    '''         = -4   Datentype stimmt nicht
    '''         </returns>
    Friend Function DataDecoder(ByVal aData() As Byte) As Integer

        ' From here on, any exception ends in the Catch below and becomes -1. This covers a
        ' Nothing or too short aData, an index past the end, and the length check of
        ' ByteArrayToStruct raised inside DecoderCmd02 to DecoderCmd08.
        Try
            Dim iDeviceNbr As Integer
            Dim iCommandNbr As Integer
            Dim uiSerialNumber As UInt32
            Dim iDataOffs As Integer

            ' Byte 1 equal to &HFF moves the header from index 2 to index 4. For example, a frame
            ' xx FF cc cc 18 04 … has its device number 24 (&H18) at index 4 and command 4 at
            ' index 5.
            If aData(1) = &HFF Then
                ' Checkbytes sind vorhanden
                iDataOffs = 4
            Else
                iDataOffs = 2
            End If

            ' The header at iDataOffs is the device number, the command number and a 4-byte
            ' serial. The same six bytes open every mudtCMDnn structure, which is why iDataOffs is
            ' passed on unchanged as the structure offset.
            iDeviceNbr = aData(iDataOffs)
            iCommandNbr = aData(iDataOffs + 1)
            ' ToUInt32 reads the four bytes in host byte order, which is little-endian on x86 and
            ' x64: bytes 78 56 34 12 give &H12345678.
            uiSerialNumber = BitConverter.ToUInt32(aData, iDataOffs + 2)

            ' Prüft die Gerätetype
            If iDeviceNbr <> 24 Then
                ' The frame is rejected before anything is stored, so DeviceNumber, SerialNumber
                ' and every decoded value keep their previous contents.
                Return -2
            End If

            ' This line is reached only for device number 24, so DeviceNumber is either 0 (no
            ' frame accepted yet) or 24.
            DeviceNumber = CByte(iDeviceNbr)

            ' Prüft die Seriennummer
            If uiSerialNumber <> Me.SerialNumber And iCommandNbr > 2 Then
                ' Commands 0, 1 and 2 pass with a foreign serial; 1 and 2 are the replies that
                ' adopt a new sensor. Every higher command, including 129 to 132 and unknown ones,
                ' must match SerialNumber, which stays 0 until a reply 1 or 2 carries another
                ' value. A mismatch therefore yields -3, even for a command that would otherwise
                ' give -4.
                Return -3
            End If

            ' VB array bounds are upper bounds, so the copy holds aData.Length − 11 bytes taken
            ' from the start. An 80-byte frame gives upper bound 68, which is 69 bytes at indexes
            ' 0 to 68. The header offsets stay valid because the copy starts at index 0, but the
            ' last 11 bytes never reach the decoders.
            Dim aDataLoad(aData.GetUpperBound(0) - 11) As Byte
            Array.Copy(aData, aDataLoad, aDataLoad.Length)

            ' Commands are dispatched by number. The raw frame is stored in the matching H18CmdNN
            ' before decoding, so it is kept even when the decoder then fails. What is stored is
            ' the caller's array reference, not a copy.
            Select Case iCommandNbr
                Case 1
                    ' A different serial in reply 1 means another sensor, so every cached raw
                    ' reply is dropped. The decoded property values are not reset here; they keep
                    ' the old sensor's data until its replies are replaced.
                    If uiSerialNumber <> Me.SerialNumber Then
                        ' Neuer Multisensor
                        H18Cmd02 = Nothing
                        H18Cmd04 = Nothing
                        H18Cmd05 = Nothing
                        H18Cmd07 = Nothing
                        H18Cmd08 = Nothing
                    End If
                    ' DecoderCmd01 adopts the new serial and returns 1 in that case, or 0 if the
                    ' serial is unchanged. Reply 1 has no raw cache of its own.
                    Return DecoderCmd01(aDataLoad, iDataOffs)
                Case 2
                    ' This is the same reset as for command 1. It runs before H18Cmd02 is
                    ' assigned, so the fresh frame is not cleared along with the others.
                    If uiSerialNumber <> Me.SerialNumber Then
                        ' Neuer Multisensor
                        H18Cmd02 = Nothing
                        H18Cmd04 = Nothing
                        H18Cmd05 = Nothing
                        H18Cmd07 = Nothing
                        H18Cmd08 = Nothing
                    End If
                    H18Cmd02 = aData
                    ' DecoderCmd02 stores the module data first and only then compares and adopts
                    ' the serial, returning 1 for a new sensor.
                    Return DecoderCmd02(aDataLoad, iDataOffs)
                Case 4
                    ' Commands 4, 5, 7 and 8 reach this point only with the current serial, so no
                    ' reset is needed. Their decoders return 0 on success and -1 when an exception
                    ' occurs after the structure was built.
                    H18Cmd04 = aData
                    Return DecoderCmd04(aDataLoad, iDataOffs)
                Case 5
                    H18Cmd05 = aData
                    Return DecoderCmd05(aDataLoad, iDataOffs)
                Case 7
                    H18Cmd07 = aData
                    Return DecoderCmd07(aDataLoad, iDataOffs)
                Case 8
                    H18Cmd08 = aData
                    Return DecoderCmd08(aDataLoad, iDataOffs)
                ' These commands are answered with 0 but neither stored nor decoded. Like 4 to 8,
                ' they first had to pass the serial check.
                Case 129, 130, 131, 132
                    Return 0
                ' Reached for 0, for 3 and 6, and for any other unlisted number whose serial
                ' matched. Command 0 gets here even with a foreign serial.
                Case Else
                    ' Falscher Command
                    Return -4
            End Select


        Catch ex As Exception

            ' The exception itself is discarded. By the time this runs, H18CmdNN may already hold
            ' the new raw frame, and a decoder may have updated part of its properties before
            ' failing.
            Return -1

        End Try

    End Function

#Region "Seriennummer"

    ''' <summary>
    ''' Set only by DataDecoder, right after the device-number check.
    ''' </summary>
    Friend Property DeviceNumber() As Byte
        Get
            Return mDeviveNumber
        End Get
        Private Set(ByVal Value As Byte)
            mDeviveNumber = Value
        End Set
    End Property
    Private mDeviveNumber As Byte

    ''' <summary>
    ''' Starts at 0 and is changed only by DecoderCmd01 and DecoderCmd02 when a reply carries a
    ''' different serial. DataDecoder compares every reply above command 2 against it.
    ''' </summary>
    Friend Property SerialNumber() As UInt32
        Get
            Return mSerialNumber
        End Get
        Private Set(ByVal Value As UInt32)
            mSerialNumber = Value
        End Set
    End Property
    Private mSerialNumber As UInt32


#End Region

#Region "H18Cmd02"

    ''' <summary>
    ''' Pack:=1 removes all padding, so the structure is 35 bytes: 6 header bytes, 1 module count,
    ''' and 14 bytes for each of two modules. It must match the wire layout byte for byte, because
    ''' ByteArrayToStruct copies raw memory into it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure mudtCMD02
        Public DeviceNumber As Byte
        Public CommandNumber As Byte

        Public SerialNumber As UInt32

        ''' <summary>
        ''' The count is copied as received; DecoderCmd02 reads both module blocks whatever value
        ''' this byte holds.
        ''' </summary>
        Public Cmd02_NumberOfModules As Byte ' Number of modules in Multisensor

        ' The following Module related data is repeated for each relaymodule which is present in the Multisensor
        Public Cmd02_DeviceNumberModule01 As Byte ' Number, see Divers DeviceList
        Public Cmd02_SerialNumberModule01 As UInt32 ' Serialnumber
        Public Cmd02_SoftwareNumberModule01 As UInt16 ' Softwarenumber
        Public Cmd02_SoftwareVariantModule01 As Byte ' Softwarevariant
        Public Cmd02_SoftwareVersionModule01 As Byte ' Softwareversion
        Public Cmd02_ParameterNumberModule01 As UInt16 ' Parameternumber
        Public Cmd02_ParameterVariantModule01 As UInt16 ' Parametervariant
        Public Cmd02_ParameterVersionModule01 As Byte ' Parameterversion 
        Public Cmd02_DeviceNumberModule02 As Byte ' Number, see Divers DeviceList
        Public Cmd02_SerialNumberModule02 As UInt32 ' Serialnumber
        Public Cmd02_SoftwareNumberModule02 As UInt16 ' Softwarenumber
        Public Cmd02_SoftwareVariantModule02 As Byte ' Softwarevariant
        Public Cmd02_SoftwareVersionModule02 As Byte ' Softwareversion
        Public Cmd02_ParameterNumberModule02 As UInt16 ' Parameternumber
        Public Cmd02_ParameterVariantModule02 As UInt16 ' Parametervariant
        Public Cmd02_ParameterVersionModule02 As Byte ' Parameterversion
    End Structure

    ''' <summary>
    ''' Holds the raw reply 2 frame as passed to DataDecoder, including header and check bytes. It
    ''' is Nothing until such a reply arrives, and again after reply 1 or 2 reveals a different
    ''' serial.
    ''' </summary>
    Friend Property H18Cmd02() As Byte()
        Get
            Return maH18Cmd02
        End Get
        Private Set(ByVal Value() As Byte)
            maH18Cmd02 = Value
        End Set
    End Property
    Private maH18Cmd02() As Byte
    ''' <summary>
    ''' Copies Marshal.SizeOf(structType) bytes starting at offset into a new array and pins that
    ''' array so the garbage collector cannot move it. Marshal.PtrToStructure then builds a boxed
    ''' structure from the pinned memory, and callers cast the Object back with CType. Multi-byte
    ''' fields are taken in host byte order, exactly as they lie in the frame.
    ''' </summary>
    Private Shared Function ByteArrayToStruct(array As Byte(), offset As Integer,
  structType As Type) As Object
        ' Types whose StructLayoutAttribute is not Sequential are refused with ArgumentException.
        ' The decoders do not catch it; it surfaces in DataDecoder's Catch.
        If structType.StructLayoutAttribute.Value <> LayoutKind.Sequential Then
            Throw New ArgumentException("structType ist keine Struktur oder nicht Sequentiell.")
        End If

        Dim iSize As Integer = Marshal.SizeOf(structType)
        Dim byteCount As Integer = array.Length

        ' The array needs offset plus structure size bytes. Reply 4 at offset 2, for example,
        ' needs at least 182 bytes in the trimmed copy; fewer raise ArgumentException.
        If (array.Length < offset + iSize) Then
            Throw New ArgumentException("Byte-Array hat die falsche Länge.")
        End If

        ' Strukturen um Byte-Array kürzen
        Dim shortArray() As Byte
        ' An upper bound of iSize − 1 gives exactly iSize bytes, so the structure sees no bytes
        ' beyond its own layout.
        ReDim shortArray(iSize - 1)
        Array.Copy(array, offset, shortArray, 0, iSize)

        ' Zeiger-Objekt anlegen (unmanaged Object) und Byte-Array anpinnen
        Dim ptrObject As GCHandle = GCHandle.Alloc(shortArray, GCHandleType.Pinned)

        ' Objekt aus Zeiger erstellen
        Dim returnObject As Object = Marshal.PtrToStructure(ptrObject.AddrOfPinnedObject(),
  structType)

        ' Zeiger-Objekt wieder freigeben
        ptrObject.Free()
        ' The handle is freed before the return, so the pinned copy can be collected. The returned
        ' structure holds its own values and does not point into the array.
        Return returnObject
    End Function

    ''' <summary>
    ''' Reply 1 is read only for its serial, at iOffs + 2 in the trimmed copy, which is the same
    ''' position as in the full frame. A differing serial is adopted and gives 1; otherwise the
    ''' result is 0. Unlike the other decoders, this method catches its own errors and returns -1,
    ''' for example when the copy is shorter than iOffs + 6 bytes.
    ''' </summary>
    Private Function DecoderCmd01(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer

        Try
            Dim uiSerialNumber As UInt32

            uiSerialNumber = BitConverter.ToUInt32(aData, iOffs + 2)

            If uiSerialNumber <> Me.SerialNumber Then
                ' Neuer Multisensor
                Me.SerialNumber = uiSerialNumber
                Return 1
            End If

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Decodes the module list of reply 2 into exactly two slots, indexes 0 and 1 of the Cmd02
    ''' arrays, then adopts the serial the same way as DecoderCmd01.
    ''' </summary>
    Private Function DecoderCmd02(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer

        Dim uiSerialNumber As UInt32
        Dim u As mudtCMD02
        ' The conversion runs before the Try, so an ArgumentException for a short reply reaches
        ' DataDecoder's Catch rather than this method's.
        u = CType(ByteArrayToStruct(aData, iOffs, u.GetType()), mudtCMD02)

        Try
            Cmd02_NumberOfModules = u.Cmd02_NumberOfModules

            Cmd02_DeviceNumberModule(0) = u.Cmd02_DeviceNumberModule01
            Cmd02_SerialNumberModule(0) = u.Cmd02_SerialNumberModule01
            ' Version strings pad each part with zeros: software number 1234, variant 5 and
            ' version 7 give "1234.05.007". The parameter string uses three digits for the
            ' variant, so 42, 3 and 10 give "0042.003.010". Wider numbers are not cut; 12345 stays
            ' "12345".
            Cmd02_SoftwareNumberModule(0) = Format(u.Cmd02_SoftwareNumberModule01, "#0000") & "." & Format(u.Cmd02_SoftwareVariantModule01, "#00") & "." & Format(u.Cmd02_SoftwareVersionModule01, "#000")
            Cmd02_ParameterNumberModule(0) = Format(u.Cmd02_ParameterNumberModule01, "#0000") & "." & Format(u.Cmd02_ParameterVariantModule01, "#000") & "." & Format(u.Cmd02_ParameterVersionModule01, "#000")
            Cmd02_DeviceNumberModule(1) = u.Cmd02_DeviceNumberModule02
            Cmd02_SerialNumberModule(1) = u.Cmd02_SerialNumberModule02
            Cmd02_SoftwareNumberModule(1) = Format(u.Cmd02_SoftwareNumberModule02, "#0000") & "." & Format(u.Cmd02_SoftwareVariantModule02, "#00") & "." & Format(u.Cmd02_SoftwareVersionModule02, "#000")
            Cmd02_ParameterNumberModule(1) = Format(u.Cmd02_ParameterNumberModule02, "#0000") & "." & Format(u.Cmd02_ParameterVariantModule02, "#000") & "." & Format(u.Cmd02_ParameterVersionModule02, "#000")

            ' The serial is read again from the trimmed copy rather than taken from
            ' u.SerialNumber; both come from the same four bytes.
            uiSerialNumber = BitConverter.ToUInt32(aData, iOffs + 2)

            If uiSerialNumber <> Me.SerialNumber Then
                ' Neuer Multisensor
                Me.SerialNumber = uiSerialNumber
                Return 1
            End If

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Copied from reply 2 without being checked against the two module slots that the arrays below
    ''' provide.
    ''' </summary>
    Friend Property Cmd02_NumberOfModules() As Byte
        Get
            Return mCmd02_NumberOfModules
        End Get
        Private Set(ByVal Value As Byte)
            mCmd02_NumberOfModules = Value
        End Set
    End Property
    Private mCmd02_NumberOfModules As Byte

    ''' <summary>
    ''' The arrays have two slots, 0 and 1, filled from the first and second module blocks of reply
    ''' 2. Any other index throws IndexOutOfRangeException in the getter or setter.
    ''' </summary>
    Private mCmd02_DeviceNumberModule(1) As Byte
    Friend Property Cmd02_DeviceNumberModule(ByVal iIndex As Integer) As Byte
        Get
            Return mCmd02_DeviceNumberModule(iIndex)
        End Get
        Private Set(ByVal Value As Byte)
            mCmd02_DeviceNumberModule(iIndex) = Value
        End Set
    End Property

    Private mCmd02_SerialNumberModule(1) As UInt32
    Friend Property Cmd02_SerialNumberModule(ByVal iIndex As Integer) As UInt32
        Get
            Return mCmd02_SerialNumberModule(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mCmd02_SerialNumberModule(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' These strings use the form built by DecoderCmd02 and are Nothing until a reply 2 has been
    ''' decoded.
    ''' </summary>
    Private mCmd02_SoftwareNumberModule(1) As String
    Friend Property Cmd02_SoftwareNumberModule(ByVal iIndex As Integer) As String
        Get
            Return mCmd02_SoftwareNumberModule(iIndex)
        End Get
        Private Set(ByVal value As String)
            mCmd02_SoftwareNumberModule(iIndex) = value
        End Set
    End Property

    Private mCmd02_ParameterNumberModule(1) As String
    Friend Property Cmd02_ParameterNumberModule(ByVal iIndex As Integer) As String
        Get
            Return mCmd02_ParameterNumberModule(iIndex)
        End Get
        Private Set(ByVal value As String)
            mCmd02_ParameterNumberModule(iIndex) = value
        End Set
    End Property

#End Region

#Region "H18Cmd04"

    ' The Command byte explains the command number and how to read the data.
    ' bit 0..3 Commandnumber
    ' bit 0    If set the command has a slightly different data structure 
    ' bit 1    not used
    ' bit 2    If set you have to request commands to detetor because the data structure contains special commands
    ' bit 3    not used
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure mudtCMD04
        ''' <summary>
        ''' With Pack:=1 the structure totals 180 bytes, header included, and ByteArrayToStruct
        ''' needs that many bytes after the offset. Any field added, removed or resized here shifts
        ''' every later field and must match the reply on the wire.
        ''' </summary>
        Public DeviceNumber As Byte
        Public CommandNumber As Byte

        Public SerialNumber As UInt32

        Public DeviceConfig As Byte 'bit0:Bargraph, bit1:PreAlarm, bit2:InfoAlarm, bit3:Airflow, bit4:Dynamic Airflow, bit5:Logic Sensitivity, bit6:Pattern Detection
        Public DeviceLEDs1 As Byte
        Public DeviceLEDs2 As Byte
        Public RelayStates As Byte 'Illusion(bit0), Fault (bit1), Alarm (bit2)   'Exchange bits 1&2
        Public ObsBargraph As Byte
        ''' <summary>
        ''' The five Singles that follow are four bytes each, taken unchanged from the frame.
        ''' </summary>
        Public ObsValue As Single
        Public AirflowPercent As Single
        Public AirflowValue As Single
        Public AirflowTemperature As Single
        Public DetectorState As Single
        ''' <summary>
        ''' The raw value is divided by 1000 in DecoderCmd04 and published only as formatted text.
        ''' </summary>
        Public DeviceVoltage As UInt16
        Public NeuralNetwork As Byte
        Public PatternDetected As UInt16
        ''' <summary>
        ''' AdjSensitivity is published as formatted text. The sixteen values after it are kept as
        ''' raw numbers and feed the sorted sensitivity lists.
        ''' </summary>
        Public AdjSensitivity As UInt16
        Public AdjSensitivity01 As UInt16
        Public AdjSensitivity02 As UInt16
        Public AdjSensitivity03 As UInt16
        Public AdjSensitivity04 As UInt16
        Public AdjSensitivity05 As UInt16
        Public AdjSensitivity06 As UInt16
        Public AdjSensitivity07 As UInt16
        Public AdjSensitivity08 As UInt16
        Public AdjSensitivity09 As UInt16
        Public AdjSensitivity10 As UInt16
        Public AdjSensitivity11 As UInt16
        Public AdjSensitivity12 As UInt16
        Public AdjSensitivity13 As UInt16
        Public AdjSensitivity14 As UInt16
        Public AdjSensitivity15 As UInt16
        Public AdjSensitivity16 As UInt16
        Public AdjAlarmDelay As Byte
        Public AdjAlarmDelayMin As Byte
        Public AdjAlarmDelayMax As Byte
        Public AdjAnalysisLimit As Byte
        Public AdjAnalysisLimitMin As Byte
        Public AdjAnalysisLimitMax As Byte
        Public AdjAirflowLimit As Byte
        Public AdjAirflowLimitMin As Byte
        Public AdjAirflowLimitMax As Byte
        Public AdjFaultDelay As UInt16
        Public AdjFaultDelayMin As UInt16
        Public AdjFaultDelayMax As UInt16
        Public RelayModuleCount As Byte
        Public RelayModuleCountMin As Byte
        Public RelayModuleCountMax As Byte
        Public AdjCheckboxes As Byte 'bit0:FaultLatch, bit1:LogicSens, bit2:DynamicAirflow, bit3:PatternDetection, bit4:PatternDetectionPerm
        ''' <summary>
        ''' These are the only signed 16-bit fields in the structure, so negative values pass
        ''' through unchanged.
        ''' </summary>
        Public AdjAltitude As Int16
        Public AdjAltitudeMin As Int16
        Public AdjAltitudeMax As Int16
        ''' <summary>
        ''' AdjAirPressure is a four-byte Single, while its Min and Max are two-byte UInt16 values.
        ''' </summary>
        Public AdjAirPressure As Single
        Public AdjAirPressureMin As UInt16
        Public AdjAirPressureMax As UInt16
        Public AdjFanLevel As Byte
        ''' <summary>
        ''' A bit mask with one bit per fan level, later split into AdjFanLevelsAvailable(0 to 15).
        ''' </summary>
        Public AdjFanLevelsAvailable As UInt16
        Public AdjFanLevelStandard As Byte
        Public FanType As Byte
        Public PressureSensorAvailable As Byte
        Public AirFlowInitIsRunning As Byte
        Public SoftwareNumber As UInt16
        Public SoftwareNumberVariant As Byte
        Public SoftwareNumberVersion As Byte
        Public ParameterNumber As UInt16
        Public ParameterNumberVariant As UInt16
        Public ParameterNumberVersion As Byte
        Public FanParameterNumber As UInt16
        Public FanParameterNumberVariant As UInt16
        Public FanParameterNumberVersion As Byte
        ''' <summary>
        ''' In the error words, ErrMain and its saved copy are each 48 bits, sent as a 32-bit word
        ''' followed by a 16-bit word. The detector flags are three 32-bit words, 96 bits in all.
        ''' </summary>
        Public ErrComMainActually As UInt32
        Public ErrComMainSaved As UInt32
        Public ErrComMainValid As UInt32
        Public ErrMainActually As UInt32
        Public ErrMainActually_2 As UInt16
        Public ErrMainSaved As UInt32
        Public ErrMainSaved_2 As UInt16
        Public Detector_ErrorFlags_1 As UInt32
        Public Detector_ErrorFlags_2 As UInt32
        Public Detector_ErrorFlags_3 As UInt32
        Public Detector_ErrorFlagsSaved_1 As UInt32
        Public Detector_ErrorFlagsSaved_2 As UInt32
        Public Detector_ErrorFlagsSaved_3 As UInt32
        Public Airflow_ErrorFlags As UInt32
        Public Airflow_ErrorFlagsSaved As UInt32
    End Structure 'H18Defs.H18Command04

    ''' <summary>
    ''' Holds the raw reply 4 frame, stored by DataDecoder before decoding and cleared when a new
    ''' serial is seen.
    ''' </summary>
    Friend Property H18Cmd04() As Byte()
        Get
            Return maH18Cmd04
        End Get
        Private Set(ByVal Value() As Byte)
            maH18Cmd04 = Value
        End Set
    End Property
    Private maH18Cmd04() As Byte

    ''' <summary>
    ''' Turns reply 4, in structure order, into capability flags, LED and relay states,
    ''' measurements, adjustable settings with their limits, version strings and error bit arrays.
    ''' Beyond copying fields, it derives DeviceTypeNumber and the sorted sensitivity lists. An
    ''' exception inside the Try leaves every property written so far updated and returns -1. A too
    ''' short reply fails earlier, in the conversion, and reaches DataDecoder.
    ''' </summary>
    Private Function DecoderCmd04(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer
        Dim u As mudtCMD04

        ' Two-byte and four-byte scratch buffers. Both are replaced by the arrays from
        ' BitConverter.GetBytes before they are read.
        Dim aDeviceLed() As Byte = New Byte(1) {}
        Dim aErrorRegister() As Byte = New Byte(3) {}
        Dim iSensitivity As Integer
        ' Collect the distinct non-zero sensitivities, metric and imperial, for sorting.
        Dim aAdjSensitivity = New List(Of UInt16)
        Dim aAdjSensitivityImperial = New List(Of UInt16)

        u = CType(ByteArrayToStruct(aData, iOffs, u.GetType()), mudtCMD04)

        Try
            ' Each capability bit is shifted to position 0 and masked. In VB, >> binds tighter
            ' than And, so u.DeviceConfig >> 1 And &H1 is bit 1.
            DeviceHasBargraph = ((u.DeviceConfig And &H1) <> 0) 'bit0: Bargraph
            DeviceHasPreAlarm = ((u.DeviceConfig >> 1 And &H1) <> 0) 'bit1: Prealarm
            DeviceHasInfoAlarm = ((u.DeviceConfig >> 2 And &H1) <> 0) 'bit2: InfoAlarm
            DeviceHasAirflowMonitoring = ((u.DeviceConfig >> 3 And &H1) <> 0) 'bit3: Airflow
            DeviceHasDynAirflowMonitoring = ((u.DeviceConfig >> 4 And &H1) <> 0) 'bit4: Dynamic Airflow Adjustment
            DeviceHasLogicSens = ((u.DeviceConfig >> 5 And &H1) <> 0) 'bit5: Logic Sensitivity
            DeviceHasPatternDetection = ((u.DeviceConfig >> 6 And &H1) <> 0) 'bit6: Pattern Detection
            ' The type comes from the two alarm bits: both set gives 3, pre-alarm alone gives 2,
            ' neither gives 1. Info alarm without pre-alarm matches no branch and leaves
            ' DeviceTypeNumber at its previous value, which is 0 if it was never set.
            If DeviceHasPreAlarm And DeviceHasInfoAlarm Then
                DeviceTypeNumber = 3 ' H18
            End If
            If DeviceHasPreAlarm And Not DeviceHasInfoAlarm Then
                DeviceTypeNumber = 2 ' H17
            End If
            If Not DeviceHasPreAlarm And Not DeviceHasInfoAlarm Then
                DeviceTypeNumber = 1 ' H16
            End If

            ' Each LED is a two-bit field, three per byte. DeviceLEDs1 = &H2D (binary 101101)
            ' gives power 1, illusion 3 and fault 2. DeviceLEDs2 is split the same way into alarm,
            ' pre-alarm and info alarm.
            LedPower = CByte(u.DeviceLEDs1 And &H3)
            LedIllusion = CByte(u.DeviceLEDs1 >> 2 And &H3)
            LedFault = CByte(u.DeviceLEDs1 >> 4 And &H3)
            LedAlarm = CByte(u.DeviceLEDs2 And &H3)
            LedPreAlarm = CByte(u.DeviceLEDs2 >> 2 And &H3)
            LedInfoAlarm = CByte(u.DeviceLEDs2 >> 4 And &H3)

            RelayStateIllusion = ((u.RelayStates And &H1) <> 0) 'bit0: Illusion
            RelayStateFault = ((u.RelayStates >> 1 And &H1) <> 0) 'bit1: Fault
            RelayStateAlarm = ((u.RelayStates >> 2 And &H1) <> 0) 'bit2: Alarm
            ObsBargraph = u.ObsBargraph
            ObsValue = u.ObsValue
            AirflowPercent = u.AirflowPercent
            AirflowValue = u.AirflowValue
            AirflowTemperature = u.AirflowTemperature
            DetectorState = u.DetectorState
            ' The value is divided by 1000 and formatted with one decimal using the current
            ' culture. 23800 gives "23.8", or "23,8" where the comma is the decimal separator.
            DeviceVoltage = Format((u.DeviceVoltage / 1000.0R), "#0.0")
            NeuralNetwork = u.NeuralNetwork
            PatternDetected = u.PatternDetected
            ' Formatted with three decimals and culture-dependent like the voltage: 1500 becomes
            ' "1.500".
            AdjSensitivity = Format((u.AdjSensitivity / 1000.0), "#0.000")
            AdjSensitivities(0) = u.AdjSensitivity01
            AdjSensitivities(1) = u.AdjSensitivity02
            AdjSensitivities(2) = u.AdjSensitivity03
            AdjSensitivities(3) = u.AdjSensitivity04
            AdjSensitivities(4) = u.AdjSensitivity05
            AdjSensitivities(5) = u.AdjSensitivity06
            AdjSensitivities(6) = u.AdjSensitivity07
            AdjSensitivities(7) = u.AdjSensitivity08
            AdjSensitivities(8) = u.AdjSensitivity09
            AdjSensitivities(9) = u.AdjSensitivity10
            AdjSensitivities(10) = u.AdjSensitivity11
            AdjSensitivities(11) = u.AdjSensitivity12
            AdjSensitivities(12) = u.AdjSensitivity13
            AdjSensitivities(13) = u.AdjSensitivity14
            AdjSensitivities(14) = u.AdjSensitivity15
            AdjSensitivities(15) = u.AdjSensitivity16
            ' Each imperial entry is the result of ObsConverter for the metric entry at the same
            ' index, with False as the second argument. CUShort rounds fractions to the nearest
            ' whole number, halves to even, and throws OverflowException outside 0 to 65535; the
            ' Catch turns that into -1.
            For iSensitivity = 0 To 15
                SensitivitiesListImperial(iSensitivity) = CUShort(ObsConverter(AdjSensitivities(iSensitivity), False))
            Next iSensitivity
            ' Builds lists of distinct non-zero values. IndexOf makes duplicates count once, and
            ' zeros are skipped.
            For iSensitivity = 0 To 15
                If AdjSensitivities(iSensitivity) > 0 Then
                    If aAdjSensitivity.IndexOf(AdjSensitivities(iSensitivity)) < 0 Then
                        aAdjSensitivity.Add(AdjSensitivities(iSensitivity))
                    End If
                End If
                If SensitivitiesListImperial(iSensitivity) > 0 Then
                    If aAdjSensitivityImperial.IndexOf(SensitivitiesListImperial(iSensitivity)) < 0 Then
                        aAdjSensitivityImperial.Add(SensitivitiesListImperial(iSensitivity))
                    End If
                End If

                ' Daten löschen
                AdjSensitivitiesSort(iSensitivity) = 0
                SensitivitiesListImperialSort(iSensitivity) = 0
            Next iSensitivity

            ' Nach der Grösse sortieren
            aAdjSensitivity.Sort()
            aAdjSensitivityImperial.Sort()

            ' Daten löschen
            For iSensitivity = 0 To 15
                ' Daten löschen
                AdjSensitivitiesSort(iSensitivity) = 0
                SensitivitiesListImperialSort(iSensitivity) = 0
            Next iSensitivity

            ' Daten speichern
            For iSensitivity = 0 To aAdjSensitivity.Count - 1
                ' Sorted values are packed to the front and the rest stays 0. Raw steps 0, 2000,
                ' 1000, 2000 followed by twelve zeros give AdjSensitivitiesSort = 1000, 2000, 0,
                ' 0, and so on. At most 16 distinct values exist, so the index always fits.
                AdjSensitivitiesSort(iSensitivity) = aAdjSensitivity.Item(iSensitivity)
            Next iSensitivity
            For iSensitivity = 0 To aAdjSensitivityImperial.Count - 1
                SensitivitiesListImperialSort(iSensitivity) = aAdjSensitivityImperial.Item(iSensitivity)
            Next iSensitivity

            ' After the ascending sort, index 0 is the smallest non-zero value and index 1 the
            ' next larger one, so the example gives HighestSensitivity 1000 and
            ' SecondHighestSensitivity 2000. With one distinct value the second is 0; with none,
            ' both are 0. The imperial pair comes from its own sorted list, not from converting
            ' these two.
            HighestSensitivity = AdjSensitivitiesSort(0)
            HighestSensitivityImperial = SensitivitiesListImperialSort(0)
            SecondHighestSensitivity = AdjSensitivitiesSort(1)
            SecondHighestSensitivityImperial = SensitivitiesListImperialSort(1)

            AdjAlarmDelay = u.AdjAlarmDelay
            AdjAlarmDelayMin = u.AdjAlarmDelayMin
            AdjAlarmDelayMax = u.AdjAlarmDelayMax
            AdjAnalysisLimit = u.AdjAnalysisLimit
            AdjAnalysisLimitMin = u.AdjAnalysisLimitMin
            AdjAnalysisLimitMax = u.AdjAnalysisLimitMax
            AdjAirflowLimit = u.AdjAirflowLimit
            AdjAirflowLimitMin = u.AdjAirflowLimitMin
            AdjAirflowLimitMax = u.AdjAirflowLimitMax
            AdjFaultDelay = u.AdjFaultDelay
            AdjFaultDelayMin = u.AdjFaultDelayMin
            AdjFaultDelayMax = u.AdjFaultDelayMax
            RelayModuleCount = u.RelayModuleCount
            RelayModuleCountMin = u.RelayModuleCountMin
            RelayModuleCountMax = u.RelayModuleCountMax
            AdjFaultLatch = ((u.AdjCheckboxes And &H1) <> 0) 'bit0: FaultLatch
            AdjLogicSens = ((u.AdjCheckboxes >> 1 And &H1) <> 0) 'bit1: LogicSens
            AdjDynamicAirflow = ((u.AdjCheckboxes >> 2 And &H1) <> 0) 'bit2: DynamicAirflow
            AdjPatternDetection = ((u.AdjCheckboxes >> 3 And &H1) <> 0) 'bit3: PatternDetection
            AdjPatternDetectionPerm = ((u.AdjCheckboxes >> 4 And &H1) <> 0) 'bit4: PatternDetectionPerm
            AdjAltitude = u.AdjAltitude
            AdjAltitudeMin = u.AdjAltitudeMin
            AdjAltitudeMax = u.AdjAltitudeMax
            AdjAirPressure = u.AdjAirPressure
            AdjAirPressureMin = u.AdjAirPressureMin
            AdjAirPressureMax = u.AdjAirPressureMax
            AdjFanLevel = u.AdjFanLevel

            ' BitConverter.GetBytes yields the low byte first on little-endian hosts, and BitArray
            ' numbers bits from bit 0 of the first byte. Index i is therefore bit i of the value:
            ' &H0005 marks levels 0 and 2.
            aDeviceLed = BitConverter.GetBytes(u.AdjFanLevelsAvailable)
            Dim arrAdjFanLevelsAvailable As New BitArray(aDeviceLed)

            For iSensitivity = 0 To 15
                AdjFanLevelsAvailable(iSensitivity) = arrAdjFanLevelsAvailable.Item(iSensitivity)
            Next iSensitivity

            AdjFanLevelStandard = u.AdjFanLevelStandard
            FanType = u.FanType
            PressureSensorAvailable = u.PressureSensorAvailable
            AirFlowInitIsRunning = u.AirFlowInitIsRunning

            ' Uses the same padding rules as the reply 2 strings; the fan has a parameter string
            ' but no software string.
            SoftwareNumberMainboard = Format(u.SoftwareNumber, "#0000") & "." & Format(u.SoftwareNumberVariant, "#00") & "." & Format(u.SoftwareNumberVersion, "#000")
            ParameterNumberMainboard = Format(u.ParameterNumber, "#0000") & "." & Format(u.ParameterNumberVariant, "#000") & "." & Format(u.ParameterNumberVersion, "#000")
            ParameterNumberFan = Format(u.FanParameterNumber, "#0000") & "." & Format(u.FanParameterNumberVariant, "#000") & "." & Format(u.FanParameterNumberVersion, "#000")

            Dim arrErrComMainActually As BitArray
            Dim arrErrComMainSaved As BitArray
            Dim arrErrComMainValid As BitArray

            ' Each 32-bit error word becomes 32 Booleans through the same GetBytes and BitArray
            ' mapping, with index equal to bit number.
            aErrorRegister = BitConverter.GetBytes(u.ErrComMainActually)
            arrErrComMainActually = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.ErrComMainSaved)
            arrErrComMainSaved = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.ErrComMainValid)
            arrErrComMainValid = New BitArray(aErrorRegister)

            ' iSensitivity is reused as a plain bit counter in all the remaining loops.
            For iSensitivity = 0 To 31
                ErrComMainActually(iSensitivity) = arrErrComMainActually.Item(iSensitivity)
                ErrComMainSaved(iSensitivity) = arrErrComMainSaved.Item(iSensitivity)
                ErrComMainValid(iSensitivity) = arrErrComMainValid.Item(iSensitivity)
            Next iSensitivity

            Dim arrErrMainActually_1 As BitArray
            Dim arrErrMainActually_2 As BitArray

            ' ErrMain spans 48 bits: the 32-bit word fills indexes 0 to 31 and the 16-bit word
            ' fills 32 to 47, so bit 3 of ErrMainActually_2 lands at index 35.
            aErrorRegister = BitConverter.GetBytes(u.ErrMainActually)
            arrErrMainActually_1 = New BitArray(aErrorRegister)
            For iSensitivity = 0 To 31
                ErrMainActually(iSensitivity) = arrErrMainActually_1.Item(iSensitivity)
            Next iSensitivity

            aDeviceLed = BitConverter.GetBytes(u.ErrMainActually_2)
            arrErrMainActually_2 = New BitArray(aDeviceLed)
            For iSensitivity = 32 To 47
                ErrMainActually(iSensitivity) = arrErrMainActually_2.Item(iSensitivity - 32)
            Next iSensitivity

            Dim arrSavedErr_1 As BitArray 'über 32bit kommen wir nicht hinweg :( (Nochmals aufsplitten)
            Dim arrSavedErr_2 As BitArray
            aErrorRegister = BitConverter.GetBytes(u.ErrMainSaved)
            arrSavedErr_1 = New BitArray(aErrorRegister)
            For iSensitivity = 0 To 31
                ErrMainSaved(iSensitivity) = arrSavedErr_1.Item(iSensitivity)
            Next iSensitivity

            aDeviceLed = BitConverter.GetBytes(u.ErrMainSaved_2)
            arrSavedErr_2 = New BitArray(aDeviceLed)
            For iSensitivity = 32 To 47
                ErrMainSaved(iSensitivity) = arrSavedErr_2.Item(iSensitivity - 32)
            Next iSensitivity

            Dim DetectorError_1 As BitArray
            Dim DetectorError_2 As BitArray
            Dim DetectorError_3 As BitArray

            ' The three detector words are laid end to end: word 1 fills indexes 0 to 31, word 2
            ' fills 32 to 63, and word 3 fills 64 to 95. Detector_ErrorFlags_2 = 1 therefore sets
            ' index 32.
            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlags_1)
            DetectorError_1 = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlags_2)
            DetectorError_2 = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlags_3)
            DetectorError_3 = New BitArray(aErrorRegister)

            For iSensitivity = 0 To 31
                Detector_ErrorFlags(iSensitivity) = DetectorError_1.Item(iSensitivity)
                Detector_ErrorFlags(iSensitivity + 32) = DetectorError_2.Item(iSensitivity)
                Detector_ErrorFlags(iSensitivity + 64) = DetectorError_3.Item(iSensitivity)
            Next iSensitivity

            Dim DetectorErrorSaved_1 As BitArray
            Dim DetectorErrorSaved_2 As BitArray
            Dim DetectorErrorSaved_3 As BitArray

            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlagsSaved_1)
            DetectorErrorSaved_1 = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlagsSaved_2)
            DetectorErrorSaved_2 = New BitArray(aErrorRegister)
            aErrorRegister = BitConverter.GetBytes(u.Detector_ErrorFlagsSaved_3)
            DetectorErrorSaved_3 = New BitArray(aErrorRegister)

            For iSensitivity = 0 To 31
                Detector_ErrorFlagsSaved(iSensitivity) = DetectorErrorSaved_1.Item(iSensitivity)
                Detector_ErrorFlagsSaved(iSensitivity + 32) = DetectorErrorSaved_2.Item(iSensitivity)
                Detector_ErrorFlagsSaved(iSensitivity + 64) = DetectorErrorSaved_3.Item(iSensitivity)
            Next iSensitivity

            Dim AirflowError As BitArray

            aErrorRegister = BitConverter.GetBytes(u.Airflow_ErrorFlags)
            AirflowError = New BitArray(aErrorRegister)

            For iSensitivity = 0 To 31
                Airflow_ErrorFlags(iSensitivity) = AirflowError.Item(iSensitivity)
            Next iSensitivity

            Dim AirflowErrorSaved As BitArray

            aErrorRegister = BitConverter.GetBytes(u.Airflow_ErrorFlagsSaved)
            AirflowErrorSaved = New BitArray(aErrorRegister)

            For iSensitivity = 0 To 31
                Airflow_ErrorFlagsSaved(iSensitivity) = AirflowErrorSaved.Item(iSensitivity)
            Next iSensitivity

            ' Reply 4 returns 0 on success and never a positive value, so DataDecoder reports new
            ' results only through replies 1 and 2.
            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

#Region "H08Cmd04Flags"
    ' Bargraph
    Friend Property DeviceHasBargraph() As Boolean
        Get
            Return mDeviceHasBargraph
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasBargraph = Value
        End Set
    End Property
    ''' <summary>
    ''' The seven capability flags in this region are written only by DecoderCmd04 from
    ''' DeviceConfig, and stay False until a reply 4 has been decoded.
    ''' </summary>
    Private mDeviceHasBargraph As Boolean

    ' Pre Alarm
    Friend Property DeviceHasPreAlarm() As Boolean
        Get
            Return mDeviceHasPreAlarm
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasPreAlarm = Value
        End Set
    End Property
    Private mDeviceHasPreAlarm As Boolean

    ' Info Alarm
    Friend Property DeviceHasInfoAlarm() As Boolean
        Get
            Return mDeviceHasInfoAlarm
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasInfoAlarm = Value
        End Set
    End Property
    Private mDeviceHasInfoAlarm As Boolean

    ' Airflow
    Friend Property DeviceHasAirflowMonitoring() As Boolean
        Get
            Return mDeviceHasAirflowMonitoring
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasAirflowMonitoring = Value
        End Set
    End Property
    Private mDeviceHasAirflowMonitoring As Boolean

    ' Dynamic Airflow
    Friend Property DeviceHasDynAirflowMonitoring() As Boolean
        Get
            Return mDeviceHasDynAirflowMonitoring
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasDynAirflowMonitoring = Value
        End Set
    End Property
    Private mDeviceHasDynAirflowMonitoring As Boolean

    ' Logic Sensitivity
    Friend Property DeviceHasLogicSens() As Boolean
        Get
            Return mDeviceHasLogicSens
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasLogicSens = Value
        End Set
    End Property
    Private mDeviceHasLogicSens As Boolean

    ' Pattern Detection
    Friend Property DeviceHasPatternDetection() As Boolean
        Get
            Return mDeviceHasPatternDetection
        End Get
        Private Set(ByVal Value As Boolean)
            mDeviceHasPatternDetection = Value
        End Set
    End Property
    Private mDeviceHasPatternDetection As Boolean

    ''' <summary>
    ''' The three relay flags come from bits 0 to 2 of RelayStates in reply 4 and keep their last
    ''' value until the next reply 4.
    ''' </summary>
    Friend Property RelayStateIllusion() As Boolean
        Get
            Return mRelayStateIllusion
        End Get
        Private Set(ByVal Value As Boolean)
            mRelayStateIllusion = Value
        End Set
    End Property
    Private mRelayStateIllusion As Boolean

    Friend Property RelayStateFault() As Boolean
        Get
            Return mRelayStateFault
        End Get
        Private Set(ByVal Value As Boolean)
            mRelayStateFault = Value
        End Set
    End Property
    Private mRelayStateFault As Boolean

    Friend Property RelayStateAlarm() As Boolean
        Get
            Return mRelayStateAlarm
        End Get
        Private Set(ByVal Value As Boolean)
            mRelayStateAlarm = Value
        End Set
    End Property
    Private mRelayStateAlarm As Boolean

#End Region

    ''' <summary>
    ''' The measurement values from here to DetectorState are copied unchanged from reply 4 and are
    ''' replaced only by the next reply 4.
    ''' </summary>
    Friend Property ObsBargraph() As Byte
        Get
            Return mObsBargraph
        End Get
        Private Set(ByVal Value As Byte)
            mObsBargraph = Value
        End Set
    End Property
    Private mObsBargraph As Byte
    Friend Property ObsValue() As Single
        Get
            Return mObsValue
        End Get
        Private Set(ByVal Value As Single)
            mObsValue = Value
        End Set
    End Property
    Private mObsValue As Single
    Friend Property AirflowPercent() As Single
        Get
            Return mAirflowPercent
        End Get
        Private Set(ByVal Value As Single)
            mAirflowPercent = Value
        End Set
    End Property
    Private mAirflowPercent As Single
    Friend Property AirflowValue() As Single
        Get
            Return mAirflowValue
        End Get
        Private Set(ByVal Value As Single)
            mAirflowValue = Value
        End Set
    End Property
    Private mAirflowValue As Single
    Friend Property AirflowTemperature() As Single
        Get
            Return mAirflowTemperature
        End Get
        Private Set(ByVal Value As Single)
            mAirflowTemperature = Value
        End Set
    End Property
    Private mAirflowTemperature As Single
    Friend Property DetectorState() As Single
        Get
            Return mDetectorState
        End Get
        Private Set(ByVal Value As Single)
            mDetectorState = Value
        End Set
    End Property
    Private mDetectorState As Single
    ''' <summary>
    ''' The voltage is text, not a number: it has already been divided by 1000 and formatted, so
    ''' arithmetic needs a parse under the same culture.
    ''' </summary>
    Friend Property DeviceVoltage As String
        Get
            Return mDeviceVoltage
        End Get
        Private Set(ByVal Value As String)
            mDeviceVoltage = Value
        End Set
    End Property
    Private mDeviceVoltage As String

    ''' <summary>
    ''' LED states (two bits each, see DecoderCmd04): 0 off, 1 on, 2 blinking, 3 normal on.
    ''' </summary>
    Friend Const LED_OFF As Byte = 0
    ''' <summary>
    ''' Only the off and normal-on states have named constants; values 1 and 2 are compared as plain
    ''' numbers.
    ''' </summary>
    Friend Const LED_NORMAL_ON As Byte = 3

    ''' <summary>
    ''' Each LED property holds 0 to 3 from DecoderCmd04's two-bit split, and 0 before the first
    ''' reply 4.
    ''' </summary>
    Friend Property LedPower() As Byte
        Get
            Return mLedPower
        End Get
        Private Set(ByVal Value As Byte)
            mLedPower = Value
        End Set
    End Property
    Private mLedPower As Byte
    Friend Property LedIllusion() As Byte
        Get
            Return mLedIllusion
        End Get
        Private Set(ByVal Value As Byte)
            mLedIllusion = Value
        End Set
    End Property
    Private mLedIllusion As Byte
    Friend Property LedFault() As Byte
        Get
            Return mLedFault
        End Get
        Private Set(ByVal Value As Byte)
            mLedFault = Value
        End Set
    End Property
    Private mLedFault As Byte
    Friend Property LedAlarm() As Byte
        Get
            Return mLedAlarm
        End Get
        Private Set(ByVal Value As Byte)
            mLedAlarm = Value
        End Set
    End Property
    Private mLedAlarm As Byte
    Friend Property LedPreAlarm() As Byte
        Get
            Return mLedPreAlarm
        End Get
        Private Set(ByVal Value As Byte)
            mLedPreAlarm = Value
        End Set
    End Property
    Private mLedPreAlarm As Byte
    Friend Property LedInfoAlarm() As Byte
        Get
            Return mLedInfoAlarm
        End Get
        Private Set(ByVal Value As Byte)
            mLedInfoAlarm = Value
        End Set
    End Property
    Private mLedInfoAlarm As Byte

    Friend Property NeuralNetwork() As Byte
        Get
            Return mNeuralNetwork
        End Get
        Private Set(ByVal Value As Byte)
            mNeuralNetwork = Value
        End Set
    End Property
    Private mNeuralNetwork As Byte
    Friend Property PatternDetected() As UInt16
        Get
            Return mPatternDetected
        End Get
        Private Set(ByVal Value As UInt16)
            mPatternDetected = Value
        End Set
    End Property
    Private mPatternDetected As UInt16
    Friend Property AdjSensitivity() As String
        Get
            Return mAdjSensitivity
        End Get
        Private Set(ByVal Value As String)
            mAdjSensitivity = Value
        End Set
    End Property
    Private mAdjSensitivity As String

    ''' <summary>
    ''' The raw sensitivity table in reply order, zeros included. AdjSensitivitiesSort holds the
    ''' deduplicated, sorted form of the same values.
    ''' </summary>
    Private mAdjSensitivities(15) As UInt16
    Friend Property AdjSensitivities(ByVal iIndex As Integer) As UInt16
        Get
            Return mAdjSensitivities(iIndex)
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjSensitivities(iIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' Each adjustable setting comes with the Min and Max the device reports. The decoder copies
    ''' all three and does not check that the value lies between them.
    ''' </summary>
    Friend Property AdjAlarmDelay() As Byte
        Get
            Return mAdjAlarmDelay
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAlarmDelay = Value
        End Set
    End Property
    Private mAdjAlarmDelay As Byte
    Friend Property AdjAlarmDelayMin() As Byte
        Get
            Return mAdjAlarmDelayMin
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAlarmDelayMin = Value
        End Set
    End Property
    Private mAdjAlarmDelayMin As Byte
    Friend Property AdjAlarmDelayMax() As Byte
        Get
            Return mAdjAlarmDelayMax
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAlarmDelayMax = Value
        End Set
    End Property
    Private mAdjAlarmDelayMax As Byte
    Friend Property AdjAnalysisLimit() As Byte
        Get
            Return mAdjAnalysisLimit
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAnalysisLimit = Value
        End Set
    End Property
    Private mAdjAnalysisLimit As Byte
    Friend Property AdjAnalysisLimitMin() As Byte
        Get
            Return mAdjAnalysisLimitMin
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAnalysisLimitMin = Value
        End Set
    End Property
    Private mAdjAnalysisLimitMin As Byte
    Friend Property AdjAnalysisLimitMax() As Byte
        Get
            Return mAdjAnalysisLimitMax
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAnalysisLimitMax = Value
        End Set
    End Property
    Private mAdjAnalysisLimitMax As Byte
    Friend Property AdjAirflowLimit() As Byte
        Get
            Return mAdjAirflowLimit
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAirflowLimit = Value
        End Set
    End Property
    Private mAdjAirflowLimit As Byte
    Friend Property AdjAirflowLimitMin() As Byte
        Get
            Return mAdjAirflowLimitMin
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAirflowLimitMin = Value
        End Set
    End Property
    Private mAdjAirflowLimitMin As Byte
    Friend Property AdjAirflowLimitMax() As Byte
        Get
            Return mAdjAirflowLimitMax
        End Get
        Private Set(ByVal Value As Byte)
            mAdjAirflowLimitMax = Value
        End Set
    End Property
    Private mAdjAirflowLimitMax As Byte
    Friend Property AdjFaultDelay() As UInt16
        Get
            Return mAdjFaultDelay
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjFaultDelay = Value
        End Set
    End Property
    Private mAdjFaultDelay As UInt16
    Friend Property AdjFaultDelayMin() As UInt16
        Get
            Return mAdjFaultDelayMin
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjFaultDelayMin = Value
        End Set
    End Property
    Private mAdjFaultDelayMin As UInt16
    Friend Property AdjFaultDelayMax() As UInt16
        Get
            Return mAdjFaultDelayMax
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjFaultDelayMax = Value
        End Set
    End Property
    Private mAdjFaultDelayMax As UInt16
    ''' <summary>
    ''' The relay module count from reply 4 is kept apart from Cmd02_NumberOfModules of reply 2 and
    ''' is never compared with it.
    ''' </summary>
    Friend Property RelayModuleCount() As Byte
        Get
            Return mRelayModuleCount
        End Get
        Private Set(ByVal Value As Byte)
            mRelayModuleCount = Value
        End Set
    End Property
    Private mRelayModuleCount As Byte
    Friend Property RelayModuleCountMin() As Byte
        Get
            Return mRelayModuleCountMin
        End Get
        Private Set(ByVal Value As Byte)
            mRelayModuleCountMin = Value
        End Set
    End Property
    Private mRelayModuleCountMin As Byte
    Friend Property RelayModuleCountMax() As Byte
        Get
            Return mRelayModuleCountMax
        End Get
        Private Set(ByVal Value As Byte)
            mRelayModuleCountMax = Value
        End Set
    End Property
    Private mRelayModuleCountMax As Byte
    ''' <summary>
    ''' The five Adj flags come from bits 0 to 4 of AdjCheckboxes and are False before the first
    ''' reply 4.
    ''' </summary>
    Friend Property AdjFaultLatch() As Boolean
        Get
            Return mAdjFaultLatch
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjFaultLatch = Value
        End Set
    End Property
    Private mAdjFaultLatch As Boolean
    Friend Property AdjLogicSens() As Boolean
        Get
            Return mAdjLogicSens
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjLogicSens = Value
        End Set
    End Property
    Private mAdjLogicSens As Boolean
    Friend Property AdjDynamicAirflow() As Boolean
        Get
            Return mAdjDynamicAirflow
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjDynamicAirflow = Value
        End Set
    End Property
    Private mAdjDynamicAirflow As Boolean
    Friend Property AdjPatternDetection() As Boolean
        Get
            Return mAdjPatternDetection
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjPatternDetection = Value
        End Set
    End Property
    Private mAdjPatternDetection As Boolean
    Friend Property AdjPatternDetectionPerm() As Boolean
        Get
            Return mAdjPatternDetectionPerm
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjPatternDetectionPerm = Value
        End Set
    End Property
    Private mAdjPatternDetectionPerm As Boolean
    Friend Property AdjAltitude() As Int16
        Get
            Return mAdjAltitude
        End Get
        Private Set(ByVal Value As Int16)
            mAdjAltitude = Value
        End Set
    End Property
    Private mAdjAltitude As Int16
    Friend Property AdjAltitudeMin() As Int16
        Get
            Return mAdjAltitudeMin
        End Get
        Private Set(ByVal Value As Int16)
            mAdjAltitudeMin = Value
        End Set
    End Property
    Private mAdjAltitudeMin As Int16
    Friend Property AdjAltitudeMax() As Int16
        Get
            Return mAdjAltitudeMax
        End Get
        Private Set(ByVal Value As Int16)
            mAdjAltitudeMax = Value
        End Set
    End Property
    Private mAdjAltitudeMax As Int16

    ''' <summary>
    ''' A Single, while AdjAirPressureMin and AdjAirPressureMax are whole UInt16 values.
    ''' </summary>
    Friend Property AdjAirPressure() As Single
        Get
            Return mAdjAirPressure
        End Get
        Private Set(ByVal Value As Single)
            mAdjAirPressure = Value
        End Set
    End Property
    Private mAdjAirPressure As Single
    Friend Property AdjAirPressureMin() As UInt16
        Get
            Return mAdjAirPressureMin
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjAirPressureMin = Value
        End Set
    End Property
    Private mAdjAirPressureMin As UInt16
    Friend Property AdjAirPressureMax() As UInt16
        Get
            Return mAdjAirPressureMax
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjAirPressureMax = Value
        End Set
    End Property
    Private mAdjAirPressureMax As UInt16
    Friend Property AdjFanLevel() As Byte
        Get
            Return mAdjFanLevel
        End Get
        Private Set(ByVal Value As Byte)
            mAdjFanLevel = Value
        End Set
    End Property
    Private mAdjFanLevel As Byte
    ''' <summary>
    ''' Index i is True when bit i of the reported fan-level mask is set; there is one entry for
    ''' each of the 16 bits.
    ''' </summary>
    Private mAdjFanLevelsAvailable(15) As Boolean
    Friend Property AdjFanLevelsAvailable(ByVal iIndex As Integer) As Boolean
        Get
            Return mAdjFanLevelsAvailable(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mAdjFanLevelsAvailable(iIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' Widened from the one-byte field of reply 4, so this value never exceeds 255.
    ''' </summary>
    Friend Property AdjFanLevelStandard() As UInt16
        Get
            Return mAdjFanLevelStandard
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjFanLevelStandard = Value
        End Set
    End Property
    Private mAdjFanLevelStandard As UInt16 ' Used by initialisation sequence
    Friend Property FanType() As Byte
        Get
            Return mFanType
        End Get
        Private Set(ByVal Value As Byte)
            mFanType = Value
        End Set
    End Property
    Private mFanType As Byte   ' The fan type set will be checked by InitAirflowStart to run the correct fan

    ''' <summary>
    ''' Kept as the raw byte rather than converted to Boolean like the capability flags.
    ''' </summary>
    Friend Property PressureSensorAvailable() As Byte
        Get
            Return mPressureSensorAvailable
        End Get
        Private Set(ByVal Value As Byte)
            mPressureSensorAvailable = Value
        End Set
    End Property
    Private mPressureSensorAvailable As Byte

    Friend Property AirFlowInitIsRunning() As Byte
        Get
            Return mAirFlowInitIsRunning
        End Get
        Private Set(ByVal Value As Byte)
            mAirFlowInitIsRunning = Value
        End Set
    End Property
    Private mAirFlowInitIsRunning As Byte
    ''' <summary>
    ''' The version strings are built by DecoderCmd04 in the form number.variant.version, and are
    ''' Nothing before the first reply 4.
    ''' </summary>
    Friend Property SoftwareNumberMainboard() As String
        Get
            Return mSoftwareNumberMainboard
        End Get
        Private Set(ByVal Value As String)
            mSoftwareNumberMainboard = Value
        End Set
    End Property
    Private mSoftwareNumberMainboard As String
    Friend Property ParameterNumberMainboard() As String
        Get
            Return mParameterNumberMainboard
        End Get
        Private Set(ByVal Value As String)
            mParameterNumberMainboard = Value
        End Set
    End Property
    Private mParameterNumberMainboard As String
    Friend Property ParameterNumberFan() As String
        Get
            Return mParameterNumberFan
        End Get
        Private Set(ByVal Value As String)
            mParameterNumberFan = Value
        End Set
    End Property
    Private mParameterNumberFan As String

    ''' <summary>
    ''' Bit numbers of the ErrComMain words (index of ErrComMainActually / Saved / Valid). Bits 13,
    ''' 14 and 27 to 31 carry no class.
    ''' </summary>
    Friend Enum EnumMainErrComClasses
        Undervoltage = 0
        ClockNotRunning = 1
        AirflowSuppress = 2
        DetectorUncalibrated = 3
        DetectorIDChanged = 4
        DetectorTypeChanged = 5
        ParameterNumberIncompatible = 6
        DetectorAnalysisNotReady = 7
        DetectorCurrentLimit = 8
        DetectorSendingLine = 9
        DetectorReceivingLine = 10
        DetectorCalibrationData = 11
        DetectorOpticalChamber = 12
        PlaughFault = 15
        AirflowModuleNone = 16
        AirflowVelocityHigh = 17
        AirflowVelocityLow = 18
        AirflowTemperatureHigh = 19
        AirflowTemperatureLow = 20
        FanSpeedControlLimit = 21
        FanDefectStalled = 22
        AirflowSensorBlocked = 23
        PCBTemperature = 24
        SensorChamberTemperature = 25
        SensorChamberMissing = 26
    End Enum

    ' Fehler
    Private mErrComMainActually(31) As Boolean
    ''' <summary>
    ''' The index is the bit number, so CInt(EnumMainErrComClasses.FanDefectStalled) = 22 reads bit
    ''' 22. Indexes outside 0 to 31 throw IndexOutOfRangeException.
    ''' </summary>
    Friend Property ErrComMainActually(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrComMainActually(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mErrComMainActually(iIndex) = Value
        End Set
    End Property
    Private mErrComMainSaved(31) As Boolean
    Friend Property ErrComMainSaved(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrComMainSaved(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mErrComMainSaved(iIndex) = Value
        End Set
    End Property
    Private mErrComMainValid(31) As Boolean
    Friend Property ErrComMainValid(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrComMainValid(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mErrComMainValid(iIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' 48 entries: 0 to 31 from the 32-bit word, and 32 to 47 from the 16-bit word that follows it.
    ''' </summary>
    Private mErrMainActually(47) As Boolean
    Friend Property ErrMainActually(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrMainActually(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mErrMainActually(iIndex) = Value
        End Set
    End Property
    Private mErrMainSaved(47) As Boolean
    Friend Property ErrMainSaved(ByVal iIndex As Integer) As Boolean
        Get
            Return mErrMainSaved(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mErrMainSaved(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' 96 entries from three consecutive 32-bit words of reply 4.
    ''' </summary>
    Private mDetector_ErrorFlags(95) As Boolean
    Friend Property Detector_ErrorFlags(ByVal iIndex As Integer) As Boolean
        Get
            Return mDetector_ErrorFlags(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mDetector_ErrorFlags(iIndex) = Value
        End Set
    End Property

    Private mDetector_ErrorFlagsSaved(95) As Boolean
    Friend Property Detector_ErrorFlagsSaved(ByVal iIndex As Integer) As Boolean
        Get
            Return mDetector_ErrorFlagsSaved(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mDetector_ErrorFlagsSaved(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' 32 entries, one for each bit of a single 32-bit word.
    ''' </summary>
    Private mAirflow_ErrorFlags(31) As Boolean
    Friend Property Airflow_ErrorFlags(ByVal iIndex As Integer) As Boolean
        Get
            Return mAirflow_ErrorFlags(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mAirflow_ErrorFlags(iIndex) = Value
        End Set
    End Property

    Private mAirflow_ErrorFlagsSaved(31) As Boolean
    Friend Property Airflow_ErrorFlagsSaved(ByVal iIndex As Integer) As Boolean
        Get
            Return mAirflow_ErrorFlagsSaved(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mAirflow_ErrorFlagsSaved(iIndex) = Value
        End Set
    End Property
#End Region

#Region "H18Cmd05"

    ''' <summary>
    ''' Pack:=1 gives 45 bytes: 6 header bytes, a 5-byte parameter version, sixteen 2-byte pattern
    ''' IDs and a 2-byte flag word.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure mudtCMD05

        Public DeviceNumber As Byte
        Public CommandNumber As Byte

        Public SerialNumber As UInt32

        Public ParameterNumberPattern As UInt16
        Public ParameterVariantPattern As UInt16
        Public ParameterVersionPattern As Byte
        Public PatternIDIndex01 As UInt16
        Public PatternIDIndex02 As UInt16
        Public PatternIDIndex03 As UInt16
        Public PatternIDIndex04 As UInt16
        Public PatternIDIndex05 As UInt16
        Public PatternIDIndex06 As UInt16
        Public PatternIDIndex07 As UInt16
        Public PatternIDIndex08 As UInt16
        Public PatternIDIndex09 As UInt16
        Public PatternIDIndex10 As UInt16
        Public PatternIDIndex11 As UInt16
        Public PatternIDIndex12 As UInt16
        Public PatternIDIndex13 As UInt16
        Public PatternIDIndex14 As UInt16
        Public PatternIDIndex15 As UInt16
        Public PatternIDIndex16 As UInt16
        Public PatternClassificationFlags As UInt16

    End Structure ' H18Defs.H18Command05

    ''' <summary>
    ''' Holds the raw reply 5 frame, stored by DataDecoder before decoding and cleared when a new
    ''' serial is seen.
    ''' </summary>
    Friend Property H18Cmd05() As Byte()
        Get
            Return maH18Cmd05
        End Get
        Private Set(ByVal Value() As Byte)
            maH18Cmd05 = Value
        End Set
    End Property
    Private maH18Cmd05() As Byte

    ''' <summary>
    ''' Decodes reply 5 into the pattern parameter version string, sixteen pattern IDs and sixteen
    ''' classification flags. The conversion runs before the Try, so a short reply surfaces in
    ''' DataDecoder.
    ''' </summary>
    Private Function DecoderCmd05(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer

        Dim u As mudtCMD05
        Dim aFlags() As Byte = New Byte(1) {}
        Dim arrFlags As BitArray
        Dim iFlag As Integer

        u = CType(ByteArrayToStruct(aData, iOffs, u.GetType()), mudtCMD05)

        Try
            ' Uses the same number.variant.version padding as the mainboard parameter string: 42,
            ' 3 and 10 give "0042.003.010".
            ParameterNumberPattern = Format(u.ParameterNumberPattern, "#0000") & "." & Format(u.ParameterVariantPattern, "#000") & "." & Format(u.ParameterVersionPattern, "#000")
            PatternIDIndex(0) = u.PatternIDIndex01
            PatternIDIndex(1) = u.PatternIDIndex02
            PatternIDIndex(2) = u.PatternIDIndex03
            PatternIDIndex(3) = u.PatternIDIndex04
            PatternIDIndex(4) = u.PatternIDIndex05
            PatternIDIndex(5) = u.PatternIDIndex06
            PatternIDIndex(6) = u.PatternIDIndex07
            PatternIDIndex(7) = u.PatternIDIndex08
            PatternIDIndex(8) = u.PatternIDIndex09
            PatternIDIndex(9) = u.PatternIDIndex10
            PatternIDIndex(10) = u.PatternIDIndex11
            PatternIDIndex(11) = u.PatternIDIndex12
            PatternIDIndex(12) = u.PatternIDIndex13
            PatternIDIndex(13) = u.PatternIDIndex14
            PatternIDIndex(14) = u.PatternIDIndex15
            PatternIDIndex(15) = u.PatternIDIndex16

            ' Bit i of PatternClassificationFlags becomes index i, low byte first on little-endian
            ' hosts, so &H8001 sets indexes 0 and 15.
            aFlags = BitConverter.GetBytes(u.PatternClassificationFlags)
            arrFlags = New BitArray(aFlags)
            For iFlag = 0 To 15
                PatternClassificationFlags(iFlag) = arrFlags.Item(iFlag)
            Next iFlag


            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

    Friend Property ParameterNumberPattern() As String
        Get
            Return mParameterNumberPattern
        End Get
        Private Set(ByVal Value As String)
            mParameterNumberPattern = Value
        End Set
    End Property
    Private mParameterNumberPattern As String

    ''' <summary>Number of pattern history entries in reply 5, and size of the pattern lists.</summary>
    Friend Const cdiPatHisIdxSize As Integer = 16
    ''' <summary>
    ''' The pattern arrays below use the literal upper bound 15 rather than these constants, so
    ''' changing a constant does not resize them.
    ''' </summary>
    Friend Const cdiPatRecSize As Integer = 16

    ''' <summary>
    ''' Indexes 0 to 15 map to PatternIDIndex01 to PatternIDIndex16 of reply 5.
    ''' </summary>
    Private mPatternIDIndex(15) As UInt16
    Friend Property PatternIDIndex(ByVal iIndex As Integer) As UInt16
        Get
            Return mPatternIDIndex(iIndex)
        End Get
        Private Set(ByVal Value As UInt16)
            mPatternIDIndex(iIndex) = Value
        End Set
    End Property

    Private mPatternClassificationFlags(15) As Boolean
    Friend Property PatternClassificationFlags(ByVal iIndex As Integer) As Boolean
        Get
            Return mPatternClassificationFlags(iIndex)
        End Get
        Private Set(ByVal Value As Boolean)
            mPatternClassificationFlags(iIndex) = Value
        End Set
    End Property

#End Region

#Region "H18Cmd07"

    ''' <summary>
    ''' Pack:=1 gives 66 bytes: the 6-byte header followed by two 30-byte relay module blocks.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure mudtCMD07
        Public DeviceNumber As Byte
        Public CommandNumber As Byte
        Public SerialNumber As UInt32
        Public RelayModuleData01 As RelayModuleDataRead
        Public RelayModuleData02 As RelayModuleDataRead
    End Structure

    ''' <summary>
    ''' One relay module block of 30 bytes. Inside mudtCMD07 it is laid out inline, without padding,
    ''' since it also uses Pack:=1.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RelayModuleDataRead
        Public RM_Serial As UInt32
        Public RM_SoftwareNumber As UInt16
        Public RM_SoftwareVariant As Byte
        Public RM_SoftwareVersion As Byte
        Public RM_NumberOfRelays As Byte
        Public RM_NumberOfInputs As Byte
        Public RM_RelayStates As Byte
        Public RM_InputStates As Byte
        Public RM_MaskRelay01 As UInt32
        Public RM_MaskRelay02 As UInt32
        Public RM_MaskRelay03 As UInt32
        Public RM_MaskRelay04 As UInt32
        Public RM_MaskInput01 As Byte
        Public RM_MaskInput02 As Byte
    End Structure

    ''' <summary>
    ''' Must match the two RelayModuleDataNN fields of mudtCMD07 and the two With blocks in
    ''' DecoderCmd07. Every RM_ array takes its size from this value.
    ''' </summary>
    Private Const NUMBER_OF_RELAYMODULES As Integer = 2
    Friend Property H18Cmd07() As Byte()
        Get
            Return maH18Cmd07
        End Get
        Private Set(ByVal Value() As Byte)
            maH18Cmd07 = Value
        End Set
    End Property
    Private maH18Cmd07() As Byte

    'Relaymodules
    Private mRM_Serial(NUMBER_OF_RELAYMODULES - 1) As UInt32 'index=0: RM02; index=1: RM03
    ''' <summary>
    ''' Every RM_ array accepts index 0 or 1 only; other indexes throw IndexOutOfRangeException.
    ''' </summary>
    Friend Property RM_Serial(ByVal iIndex As Integer) As UInt32
        Get
            Return mRM_Serial(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mRM_Serial(iIndex) = value
        End Set
    End Property

    Private mRM_SoftwareNumber(NUMBER_OF_RELAYMODULES - 1) As UInt16 'index=0: RM02; index=1: RM03
    Friend Property RM_SoftwareNumber(ByVal iIndex As Integer) As UInt16
        Get
            Return mRM_SoftwareNumber(iIndex)
        End Get
        Private Set(ByVal value As UInt16)
            mRM_SoftwareNumber(iIndex) = value
        End Set
    End Property

    Private mRM_SoftwareVariant(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_SoftwareVariant(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_SoftwareVariant(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_SoftwareVariant(iIndex) = value
        End Set
    End Property

    Private mRM_SoftwareVersion(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_SoftwareVersion(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_SoftwareVersion(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_SoftwareVersion(iIndex) = value
        End Set
    End Property

    Private mRM_NumberOfRelays(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_NumberOfRelays(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_NumberOfRelays(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_NumberOfRelays(iIndex) = value
        End Set
    End Property

    Private mRM_NumberOfInputs(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_NumberOfInputs(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_NumberOfInputs(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_NumberOfInputs(iIndex) = value
        End Set
    End Property

    Private mRM_RelayStates(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_RelayStates(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_RelayStates(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_RelayStates(iIndex) = value
        End Set
    End Property

    Private mRM_InputStates(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_InputStates(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_InputStates(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_InputStates(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Four 32-bit relay masks per module, stored as raw words and not split into bits.
    ''' </summary>
    Private mRM_MaskRelay01(NUMBER_OF_RELAYMODULES - 1) As UInt32 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskRelay01(ByVal iIndex As Integer) As UInt32
        Get
            Return mRM_MaskRelay01(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mRM_MaskRelay01(iIndex) = value
        End Set
    End Property

    Private mRM_MaskRelay02(NUMBER_OF_RELAYMODULES - 1) As UInt32 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskRelay02(ByVal iIndex As Integer) As UInt32
        Get
            Return mRM_MaskRelay02(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mRM_MaskRelay02(iIndex) = value
        End Set
    End Property

    Private mRM_MaskRelay03(NUMBER_OF_RELAYMODULES - 1) As UInt32 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskRelay03(ByVal iIndex As Integer) As UInt32
        Get
            Return mRM_MaskRelay03(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mRM_MaskRelay03(iIndex) = value
        End Set
    End Property

    Private mRM_MaskRelay04(NUMBER_OF_RELAYMODULES - 1) As UInt32 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskRelay04(ByVal iIndex As Integer) As UInt32
        Get
            Return mRM_MaskRelay04(iIndex)
        End Get
        Private Set(ByVal value As UInt32)
            mRM_MaskRelay04(iIndex) = value
        End Set
    End Property

    Private mRM_MaskInput01(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskInput01(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_MaskInput01(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_MaskInput01(iIndex) = value
        End Set
    End Property

    Private mRM_MaskInput02(NUMBER_OF_RELAYMODULES - 1) As Byte 'index=0: RM02; index=1: RM03
    Friend Property RM_MaskInput02(ByVal iIndex As Integer) As Byte
        Get
            Return mRM_MaskInput02(iIndex)
        End Get
        Private Set(ByVal value As Byte)
            mRM_MaskInput02(iIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Copies both relay module blocks of reply 7 field by field. The two With blocks differ only
    ''' in the source block and the target index. It returns 0, or -1 for an exception after the
    ''' conversion; a short reply fails in the conversion and surfaces in DataDecoder.
    ''' </summary>
    Private Function DecoderCmd07(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer

        Dim u As mudtCMD07
        Dim index As Integer

        u = CType(ByteArrayToStruct(aData, iOffs, u.GetType()), mudtCMD07)

        Try

            'RelayModule 1
            index = 0
            With u.RelayModuleData01
                RM_Serial(index) = .RM_Serial
                RM_SoftwareNumber(index) = .RM_SoftwareNumber
                RM_SoftwareVariant(index) = .RM_SoftwareVariant
                RM_SoftwareVersion(index) = .RM_SoftwareVersion
                RM_NumberOfRelays(index) = .RM_NumberOfRelays
                RM_NumberOfInputs(index) = .RM_NumberOfInputs
                RM_RelayStates(index) = .RM_RelayStates
                RM_InputStates(index) = .RM_InputStates
                RM_MaskRelay01(index) = .RM_MaskRelay01
                RM_MaskRelay02(index) = .RM_MaskRelay02
                RM_MaskRelay03(index) = .RM_MaskRelay03
                RM_MaskRelay04(index) = .RM_MaskRelay04
                RM_MaskInput01(index) = .RM_MaskInput01
                RM_MaskInput02(index) = .RM_MaskInput02
            End With

            'RelayModule 2
            index = (1)
            With u.RelayModuleData02
                RM_Serial(index) = .RM_Serial
                RM_SoftwareNumber(index) = .RM_SoftwareNumber
                RM_SoftwareVariant(index) = .RM_SoftwareVariant
                RM_SoftwareVersion(index) = .RM_SoftwareVersion
                RM_NumberOfRelays(index) = .RM_NumberOfRelays
                RM_NumberOfInputs(index) = .RM_NumberOfInputs
                RM_RelayStates(index) = .RM_RelayStates
                RM_InputStates(index) = .RM_InputStates
                RM_MaskRelay01(index) = .RM_MaskRelay01
                RM_MaskRelay02(index) = .RM_MaskRelay02
                RM_MaskRelay03(index) = .RM_MaskRelay03
                RM_MaskRelay04(index) = .RM_MaskRelay04
                RM_MaskInput01(index) = .RM_MaskInput01
                RM_MaskInput02(index) = .RM_MaskInput02
            End With

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

#End Region

#Region "H18Cmd08"

    ''' <summary>
    ''' Pack:=1 gives 98 bytes: the 6-byte header followed by 23 Singles.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure mudtCMD08

        Public DeviceNumber As Byte
        Public CommandNumber As Byte
        Public SerialNumber As UInt32

        Public LastObsValue01 As Single
        Public LastObsValue02 As Single
        Public LastObsValue03 As Single
        Public LastObsValue04 As Single
        Public PatternIndex As Single
        Public PatternIndexList01 As Single
        Public PatternIndexList02 As Single
        Public PatternIndexList03 As Single
        Public PatternIndexList04 As Single
        Public PatternIndexList05 As Single
        Public PatternIndexList06 As Single
        Public PatternIndexList07 As Single
        Public PatternIndexList08 As Single
        Public PatternIndexList09 As Single
        Public PatternIndexList10 As Single
        Public PatternIndexList11 As Single
        Public PatternIndexList12 As Single
        Public PatternIndexList13 As Single
        Public PatternIndexList14 As Single
        Public PatternIndexList15 As Single
        Public PatternIndexList16 As Single
        Public CalculatingTimeAverage As Single
        Public CalculatingTimeMaximal As Single

    End Structure ' H18Defs.H18Command08

    Friend Property H18Cmd08() As Byte()
        Get
            Return maH18Cmd08
        End Get
        Private Set(ByVal value() As Byte)
            maH18Cmd08 = value
        End Set
    End Property
    Private maH18Cmd08() As Byte

    ''' <summary>
    ''' Decodes reply 8, copying every Single unchanged: the last four measured values, the current
    ''' pattern index, a list of sixteen pattern indexes and two calculating times. The conversion
    ''' runs before the Try, like the other decoders.
    ''' </summary>
    Private Function DecoderCmd08(ByVal aData() As Byte, ByVal iOffs As Integer) As Integer

        Dim u As mudtCMD08

        u = CType(ByteArrayToStruct(aData, iOffs, u.GetType()), mudtCMD08)

        Try
            LastObsValue(0) = u.LastObsValue01
            LastObsValue(1) = u.LastObsValue02
            LastObsValue(2) = u.LastObsValue03
            LastObsValue(3) = u.LastObsValue04
            PatternIndex = u.PatternIndex
            PatternIndexList(0) = u.PatternIndexList01
            PatternIndexList(1) = u.PatternIndexList02
            PatternIndexList(2) = u.PatternIndexList03
            PatternIndexList(3) = u.PatternIndexList04
            PatternIndexList(4) = u.PatternIndexList05
            PatternIndexList(5) = u.PatternIndexList06
            PatternIndexList(6) = u.PatternIndexList07
            PatternIndexList(7) = u.PatternIndexList08
            PatternIndexList(8) = u.PatternIndexList09
            PatternIndexList(9) = u.PatternIndexList10
            PatternIndexList(10) = u.PatternIndexList11
            PatternIndexList(11) = u.PatternIndexList12
            PatternIndexList(12) = u.PatternIndexList13
            PatternIndexList(13) = u.PatternIndexList14
            PatternIndexList(14) = u.PatternIndexList15
            PatternIndexList(15) = u.PatternIndexList16
            CalculatingTimeAverage = u.CalculatingTimeAverage
            CalculatingTimeMaximal = u.CalculatingTimeMaximal

            Return 0

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Four entries; index 0 comes from LastObsValue01.
    ''' </summary>
    Private mLastObsValue(3) As Single
    Friend Property LastObsValue(ByVal iIndex As Integer) As Single
        Get
            Return mLastObsValue(iIndex)
        End Get
        Private Set(ByVal Value As Single)
            mLastObsValue(iIndex) = Value
        End Set
    End Property
    Friend Property PatternIndex() As Single
        Get
            Return mPatternIndex
        End Get
        Private Set(ByVal Value As Single)
            mPatternIndex = Value
        End Set
    End Property
    Private mPatternIndex As Single

    ''' <summary>
    ''' Sixteen Singles, with index 0 from PatternIndexList01. They are Singles even though the
    ''' pattern IDs of reply 5 are UInt16.
    ''' </summary>
    Private mPatternIndexList(15) As Single
    Friend Property PatternIndexList(ByVal iIndex As Integer) As Single
        Get
            Return mPatternIndexList(iIndex)
        End Get
        Private Set(ByVal Value As Single)
            mPatternIndexList(iIndex) = Value
        End Set
    End Property
    Friend Property CalculatingTimeAverage() As Single
        Get
            Return mCalculatingTimeAverage
        End Get
        Private Set(ByVal Value As Single)
            mCalculatingTimeAverage = Value
        End Set
    End Property
    Private mCalculatingTimeAverage As Single
    Friend Property CalculatingTimeMaximal() As Single
        Get
            Return mCalculatingTimeMaximal
        End Get
        Private Set(ByVal Value As Single)
            mCalculatingTimeMaximal = Value
        End Set
    End Property
    Private mCalculatingTimeMaximal As Single

#End Region

    ''' <summary>
    ''' Written only by DecoderCmd04: the distinct non-zero values of AdjSensitivities in ascending
    ''' order, padded with zeros to 16 entries.
    ''' </summary>
    Private mAdjSensitivitiesSort(15) As UInt16
    Friend Property AdjSensitivitiesSort(ByVal iIndex As Integer) As UInt16
        Get
            Return mAdjSensitivitiesSort(iIndex)
        End Get
        Private Set(ByVal Value As UInt16)
            mAdjSensitivitiesSort(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' The converted value of AdjSensitivities at the same index. Zeros and duplicates remain here;
    ''' only the sorted list drops them.
    ''' </summary>
    Private mSensitivitiesListImperial(15) As UInt16
    Friend Property SensitivitiesListImperial(ByVal iIndex As Integer) As UInt16
        Get
            Return mSensitivitiesListImperial(iIndex)
        End Get
        Private Set(ByVal Value As UInt16)
            mSensitivitiesListImperial(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' The distinct non-zero imperial values in ascending order, packed and zero-padded the same
    ''' way as AdjSensitivitiesSort.
    ''' </summary>
    Private mSensitivitiesListImperialSort(15) As UInt16
    Friend Property SensitivitiesListImperialSort(ByVal iIndex As Integer) As UInt16
        Get
            Return mSensitivitiesListImperialSort(iIndex)
        End Get
        Private Set(ByVal Value As UInt16)
            mSensitivitiesListImperialSort(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' Taken from index 0 of the sorted list, which is the smallest non-zero step, or 0 when the
    ''' table has no non-zero entry.
    ''' </summary>
    Private mHighestSensitivity As UInt16
    Friend Property HighestSensitivity() As UInt16
        Get
            Return mHighestSensitivity
        End Get
        Private Set(ByVal Value As UInt16)
            mHighestSensitivity = Value
        End Set
    End Property
    Private mHighestSensitivityImperial As UInt16
    Friend Property HighestSensitivityImperial() As UInt16
        Get
            Return mHighestSensitivityImperial
        End Get
        Private Set(ByVal Value As UInt16)
            mHighestSensitivityImperial = Value
        End Set
    End Property
    ''' <summary>
    ''' Taken from index 1 of the sorted list, or 0 when fewer than two distinct non-zero values
    ''' exist.
    ''' </summary>
    Private mSecondHighestSensitivity As UInt16
    Friend Property SecondHighestSensitivity() As UInt16
        Get
            Return mSecondHighestSensitivity
        End Get
        Private Set(ByVal Value As UInt16)
            mSecondHighestSensitivity = Value
        End Set
    End Property
    Private mSecondHighestSensitivityImperial As UInt16
    Friend Property SecondHighestSensitivityImperial() As UInt16
        Get
            Return mSecondHighestSensitivityImperial
        End Get
        Private Set(ByVal Value As UInt16)
            mSecondHighestSensitivityImperial = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds 1, 2 or 3 as set by DecoderCmd04 from the alarm capability bits. It is 0 before any
    ''' reply 4, and stays unchanged when a reply has info alarm without pre-alarm.
    ''' </summary>
    Private mDeviceTypeNumber As Integer
    Friend Property DeviceTypeNumber() As Integer
        Get
            Return mDeviceTypeNumber
        End Get
        Private Set(ByVal Value As Integer)
            mDeviceTypeNumber = Value
        End Set
    End Property

End Class
