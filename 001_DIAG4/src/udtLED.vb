''' <summary>
''' Names four LED states, valued 0 (_OFF) through 3 (_ON) in declaration order.
''' </summary>
Public Enum udtLED
    _OFF
    _FLASHING
    _BLINK
    _ON
End Enum
