''' <summary>
''' Numbers the display uses with the host: Language holds the culture numbers handed to
''' evLanguage, ResClass the label numbers of the host's language table (frmMainText,
''' read as "Label" &amp; number). CommonRes holds no such enumerations, so they live here.
''' </summary>
Friend Class clsCR

    Friend Enum Language As Byte
        German_DE = 6
        French_FR = 7
        English_GB = 8
        Spanish_ES = 9
        Italian_IT = 10
        Russian_RU = 11
        Czech_CZ = 12
        Polish_PL = 13
        Hungarian_HU = 14
        Dutch_NL = 16
        Swedish_SE = 17
        Portuguese_PT = 18
    End Enum

    Friend Enum ResClass As Integer
        Celsius = 17
        Fahrenheit = 18
        UnitObs_m = 49
        UnitObs_ft = 50
        InvalidValue = 58
    End Enum

End Class
