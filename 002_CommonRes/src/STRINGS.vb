''' <summary>
''' Names for the frmCommonRes texts that clsCommonRes.GetStrings returns by index. Each value is
''' the index whose text the named caption shows; where 003_M01HTPS or frmGsOsa set the same
''' control by number, the value is that number.
''' </summary>
Public Enum STRINGS
    eLang_OX0 = 1                       ' status tab
    eLang_OX1 = 2                       ' messages tab
    eLang_OX2 = 3                       ' settings tab
    eLang_Status = 8
    eLang_LED_Power = 9
    eLang_LED_Fault = 10
    eLang_OX3 = 11                      ' relays frame
    eLang_Yes = 13                      ' reset messages button
    eLang_Airflow = 15                  ' airflow / temperature frame
    eLang_Catheter = 16                 ' airflow gauge frame
    eLang_Sensor = 17                   ' gauge label top
    eLang_Max = 18                      ' gauge label bottom
    eLang_Offset = 19                   ' gauge label middle
    eLang_RX = 21
    eLang_RX_INVALID = 22
    eLang_COM = 23                      ' serial number caption
    eLang_Software = 24
    eLang_Legend = 29
    eLang_Saved = 31
    eLang_DETECTOR = 32
    eLang_Err_CirquitCheckRestart = 36  ' fault delay caption
    eLang_Err_Init = 39                 ' airflow init button caption
    eLang_Mnu_Connect = 41              ' connector caption
    eLang_small = 42
    eLang_medium = 43
    eLang_Large = 44
    eLang_VeryLarge = 45
    eLang_Err_TooLarge = 46
    eLang_Err_TooSmall = 47
    eLang_Err_FatalAppError = 49        ' program fault
    eLang_Err_AirPressure = 51
    eLang_Limit_Reached = 52            ' airflow limit
    eLang_Messages_CLEAR_QUESTION = 58
    eLang_OX0_OXT = 63                  ' O2 level frame
    eLang_LED_Normal_Operation = 64
    eLang_OX4 = 66                      ' O2 sensor frame
    eLang_OX6 = 67                      ' O2 value out of range
    eLang_Err_DefectSensor = 68         ' airflow measurement defect
    eLang_Range = 72                    ' O2 measuring range caption
    eLang_LED_Heating_up = 75
    eLang_OX7 = 77                      ' O2 measurement defect
    eLang_Help = 223
End Enum

''' <summary>
''' Start values for a display's Tag. ePriority differs from CInt(False) = 0 and CInt(True) = -1,
''' so a frame whose Tag remembers the last detector kind gets its caption on the first telegram.
''' </summary>
Public Enum FORMS
    ePriority = 1
End Enum
