''' <summary>
''' Unit conversions and unit texts for frmTMuS and clsTMuSData. The conversions are those of
''' CommonRes.clsCommonRes; this module hands each call on to it with the decimals the display uses.
''' </summary>
Module modUnits

    Friend Const UnitPercentPerMeter As String = "%/m"
    Friend Const UnitPercentPerFeet As String = "%/ft"
    Friend Const UnitMeter As String = "m"
    Friend Const UnitFeet As String = "ft"

    Private ReadOnly mclsCR As New CommonRes.clsCommonRes

    ''' <summary>Obscuration metre to feet (bFeet2Meter False) or feet to metre (True), as text.</summary>
    Friend Function ObsConverter(ByVal sngObscuration As Single, ByVal bFeet2Meter As Boolean) As String
        Return mclsCR.ObsConverter(sngObscuration, bFeet2Meter)
    End Function

    ''' <summary>Airflow speed in ft/s with one decimal, like the m/s display.</summary>
    Friend Function MeterPerSecond2FeetPerSeconds(ByVal sngMeterPerSeconds As Single) As String
        Return mclsCR.MeterPerSecond2FeetPerSeconds(sngMeterPerSeconds, 1)
    End Function

    ''' <summary>Altitude in whole feet.</summary>
    Friend Function Meter2Feet(ByVal i16Meter As Short) As String
        Return mclsCR.Meter2Feet(i16Meter, 0)
    End Function

    ''' <summary>Temperature in degF with one decimal, like the degC display.</summary>
    Friend Function Celsius2Fahrenheit(ByVal sngCelsius As Single) As String
        Return mclsCR.Celsius2Fahrenheit(sngCelsius, 1)
    End Function

End Module
