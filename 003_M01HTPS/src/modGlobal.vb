''' <summary>
''' Builds a DateTime from year, month, day, hour, minute and second parts, taken from a byte
''' buffer's tail or passed as integers, by adding each part to the default DateTime of January 1,
''' year 1.
''' </summary>
Module modGlobal

    ' **************************************************
    ' * Proton Smart Logger utility functions
    ' * Asume la estructura del archivo
    ' * Prefijo de Año 
    ' * aYear Mod 100
    ' * Mes 
    ' * Dia
    ' * Hora
    ' * Minuto
    ' * Segundo
    ' **************************************************

    Friend Function GetArrayTimeStamp(ByVal aData() As Byte) As DateTime

        Dim iCentury As Integer
        Dim iYearOfCentury As Integer
        Dim iMonth As Integer
        Dim iDay As Integer
        Dim iHour As Integer
        Dim iMinute As Integer
        Dim iSecond As Integer
        Dim dDate As DateTime


        Try

            ' The seven bytes sit at upper bound minus 8 through minus 2, so the last two bytes
            ' are skipped; a buffer under nine bytes throws here, returning the default date.
            iCentury = aData(aData.GetUpperBound(0) - 8)
            iYearOfCentury = aData(aData.GetUpperBound(0) - 7)
            iMonth = aData(aData.GetUpperBound(0) - 6)

            iDay = aData(aData.GetUpperBound(0) - 5)
            iHour = aData(aData.GetUpperBound(0) - 4)
            iMinute = aData(aData.GetUpperBound(0) - 3)
            iSecond = aData(aData.GetUpperBound(0) - 2)


            ' Example: century 20 and year 24 add 2023 years to year 1, giving 2024.
            dDate = dDate.AddYears(iCentury * 100 + iYearOfCentury - 1)
            dDate = dDate.AddMonths(iMonth - 1)
            ' Days follow months, so overflow rolls forward: month 2, day 31 gives March 3 in a
            ' non-leap year.
            dDate = dDate.AddDays(iDay - 1)
            dDate = dDate.AddHours(iHour)
            dDate = dDate.AddMinutes(iMinute)
            dDate = dDate.AddSeconds(iSecond)

        Catch ex As Exception

            'Salida silenciosa, no expecificar al usuario

        End Try

        ' If an Add throws, the date built up to that step is returned.
        Return dDate

    End Function

    Friend Function GetLocalTimeStamp(ByVal iYear As Integer, ByVal iMonth As Integer, _
                                    ByVal iDay As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, _
                                    ByVal iSecond As Integer) As DateTime

        Dim dDate As DateTime


        Try

            dDate = dDate.AddYears(iYear - 1)
            dDate = dDate.AddMonths(iMonth - 1)
            dDate = dDate.AddDays(iDay - 1)
            dDate = dDate.AddHours(iHour)
            dDate = dDate.AddMinutes(iMinute)
            dDate = dDate.AddSeconds(iSecond)

        Catch ex As Exception

        End Try

        Return dDate

    End Function


End Module
