Imports System.Globalization
Imports CommonRes
Imports Xunit

''' <summary>
''' Tests of clsCommonRes through one instance per test object: its string table checked against the
''' labels of frmCommonRes, the unit conversions and their rounding, the ObsConverter table and
''' ClearDescription.
''' </summary>
Public Class CommonResTests

    ''' <summary>
    ''' xUnit builds a new test class object for each test, so this instance carries nothing from
    ''' one test to the next.
    ''' </summary>
    Private ReadOnly cr As New clsCommonRes

    ' Format follows the current culture, so expected numbers are written with "." and get the
    ' culture's decimal separator here.
    Private Shared Function D(s As String) As String
        ' Under a culture with a comma separator, for example, "328.1" becomes "328,1", so the
        ' same InlineData holds whatever culture the tests run under.
        Return s.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Function

    <Fact>
    Public Sub GetStringsReturnsTheTableByIndex()
        Dim s = cr.GetStrings()
        ' The array is sized by the label count (224), so its last slot (224) stays "NA".
        Assert.Equal(224, s.GetUpperBound(0))
        Assert.Equal("Help", s(223))
        Assert.Equal("Receive", s(21))
        ' Every entry from 0 to 223 comes from its own label: none stays "NA" or empty.
        Assert.All(s.Take(224), Sub(t) Assert.False(t = "NA" OrElse t = ""))
        Using frm As New frmCommonRes
            ' The labels sit two levels down: in each page of the form's first control, inside
            ' that page's first control; the characters after the first five of a label's name
            ' give the index its text must have in the table.
            For Each tp As Control In frm.Controls(0).Controls
                For Each lbl As Control In tp.Controls(0).Controls
                    Assert.Equal(lbl.Text, s(CInt(lbl.Name.Substring(5))))
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The last row shows that -1 decimal places gives the same text as three places.
    ''' </summary>
    <Theory>
    <InlineData(0, "328", "8", "77")>
    <InlineData(1, "328.1", "8.2", "77.0")>
    <InlineData(2, "328.08", "8.20", "77.00")>
    <InlineData(3, "328.083", "8.202", "77.000")>
    <InlineData(-1, "328.083", "8.202", "77.000")>
    Public Sub ConversionsRoundToTheDecimalPlaces(iDecimals As Integer, sFeet As String, sFtPerS As String, sFahrenheit As String)
        Assert.Equal(D(sFeet), cr.Meter2Feet(100, iDecimals))
        Assert.Equal(D(sFtPerS), cr.MeterPerSecond2FeetPerSeconds(2.5F, iDecimals))
        Assert.Equal(D(sFahrenheit), cr.Celsius2Fahrenheit(25, iDecimals))
    End Sub

    <Fact>
    Public Sub Celsius2FahrenheitOfOtherValues()
        ' -40 is where both scales meet; 37.5 °C is 37.5 * 9 / 5 + 32 = 99.5 °F; with zero places
        ' no separator appears, so "32" needs no D.
        Assert.Equal(D("-40.0"), cr.Celsius2Fahrenheit(-40, 1))
        Assert.Equal(D("99.5"), cr.Celsius2Fahrenheit(37.5F, 1))
        Assert.Equal("32", cr.Celsius2Fahrenheit(0, 0))
    End Sub

    ''' <summary>
    ''' Rows with True convert the other way from rows with False; the number of places follows the
    ''' value, e.g. 0.005 gives four places (0.0015) and 0.01 gives three (0.003).
    ''' </summary>
    <Theory>
    <InlineData(0.001F, False, "0.0003")>
    <InlineData(0.005F, False, "0.0015")>
    <InlineData(0.01F, False, "0.003")>
    <InlineData(1.0F, False, "0.305")>
    <InlineData(0.0155F, False, "0.005")>
    <InlineData(3.0F, False, "0.914")>
    <InlineData(0.0003F, True, "0.0010")>
    <InlineData(0.305F, True, "1.0000")>
    <InlineData(0.00155F, True, "0.0050")>
    <InlineData(1.0F, True, "3.281")>
    Public Sub ObsConverterUsesTheTableThenScales(sngValue As Single, bFeet2Meter As Boolean, sExpected As String)
        Assert.Equal(D(sExpected), cr.ObsConverter(sngValue, bFeet2Meter))
    End Sub

    ''' <summary>
    ''' A note is dropped only where a space comes before "[": "Temp[C]" and "[x] y" stay whole,
    ''' text after the note goes with it ("min [minutes] x" gives "min"), only one space before the
    ''' bracket goes ("a  [b]" keeps one), and Nothing gives Nothing.
    ''' </summary>
    <Theory>
    <InlineData("s [seconds]", "s")>
    <InlineData("min [minutes] x", "min")>
    <InlineData("a  [b]", "a ")>
    <InlineData("Temp[C]", "Temp[C]")>
    <InlineData("[x] y", "[x] y")>
    <InlineData("plain", "plain")>
    <InlineData(Nothing, Nothing)>
    Public Sub ClearDescriptionDropsOnlyASpacedBracketNote(sIn As String, sExpected As String)
        Assert.Equal(sExpected, cr.ClearDescription(sIn))
    End Sub

End Class
