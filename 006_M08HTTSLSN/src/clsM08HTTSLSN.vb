''' <summary>
''' Bit numbers and states of the status telegram, as the display reads them literally
''' (ShowDeviceData, DataLog) and by name (the report).
''' </summary>
Friend Class clsM08HTTSLSN

    ''' <summary>
    ''' LED state byte: 0 off, 1 blinking (tmrBlink), 2 on.
    ''' </summary>
    Friend Enum LedState As Integer
        LED_OFF = 0
        LED_BLINK = 1
        LED_ON = 2
    End Enum

    ''' <summary>
    ''' Bit n of the mainboard flag words (ErrorFlagsMainboard / Saved / Valid).
    ''' </summary>
    Friend Enum ErrorFlagsMainboard As Integer
        FaultCommunicationDetector01 = 0
        FaultCommunicationDetector02 = 1
        FaultCommunicationMainboard = 2
        EnclosureDoorOpen = 3
        SystemReadyForNightJob = 7
        DetectorType01NotExpected = 8
        DetectorType02NotExpected = 9
        UnknownDetectorType01 = 10
        UnknownDetectorType02 = 11
        AirflowTooSmallDetector01 = 12
        AirflowTooBigDetector01 = 13
        AirflowTooSmallDetector02 = 14
        AirflowTooBigDetector02 = 15
    End Enum

    ''' <summary>
    ''' Bit n of a detector's flag byte (ErrorFlagsDetector01 / 02 and the Saved ones).
    ''' </summary>
    Friend Enum ErrorFlagsDetector As Integer
        FaultDetectorHousing = 0
        ReferencePadFault = 1
        ChamberFault = 2
        FaultSensorPressure = 3
        AirflowExceeded = 4
    End Enum

End Class
