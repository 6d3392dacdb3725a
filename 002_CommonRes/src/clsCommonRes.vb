' Supplies shared display resources: GetStrings reads localized label texts off a designer form
' into an array indexed by the number in each label's name, and the other functions turn metric
' readings into formatted imperial strings, convert obscuration values through a fixed lookup
' table, and trim a trailing bracketed part from descriptions. The class keeps no instance state,
' so each function works only from its arguments and constants and calls may come in any order.
' The feet conversions and the obscuration fallback share one conversion factor.
Option Strict On
Option Explicit On


Public Class clsCommonRes

    ''' <summary>
    ''' Multiplying meters by this factor gives feet; ObsConverter's fallback also divides by it for
    ''' the other direction.
    ''' </summary>
    Private Const FEET_PER_METER As Double = 3.28083

    ' Culture numbers as stored in the settings and handed to the displays.
    Public Const M_LANGUAGE_DE As Integer = 1
    Public Const M_LANGUAGE_EN As Integer = 2
    Public Const M_LANGUAGE_FR As Integer = 3
    Public Const M_LANGUAGE_PL As Integer = 4
    Public Const M_LANGUAGE_RU As Integer = 5
    ''' <summary>
    ''' The numbers are not contiguous, so treat them as fixed identifiers rather than a range to
    ''' loop over.
    ''' </summary>
    Public Const M_LANGUAGE_NL As Integer = 15

    Public Function GetVersion() As String
        Return ("V1.00.00")
    End Function

    Public Function GetVersionIntern() As String
        Return ("20160912.00")
    End Function

    Public Function GetStrings() As String()
        Dim tpTmp As TabPage
        Dim tlpTmp As TableLayoutPanel
        Dim lblTmp As Label
        Dim astrText() As String
        Dim sTmp As String
        Dim i As Integer
        Dim iCnt As Integer
        Dim frm As frmCommonRes

        ' A new form is created on each call only to read its labels, and it is disposed before
        ' returning.
        frm = New frmCommonRes
        ' This single-element result is what the caller gets if counting the labels throws.
        astrText = {"NA"}

        Try

            'How many controls do we have?
            iCnt = 0
            ' The typed loop variables cast each child control, so a tab page, panel child or
            ' label of another type throws InvalidCastException, which the Catch below swallows
            ' and leaves the array as built so far.
            For Each tpTmp In frm.TabControl1.Controls
                For Each tlpTmp In tpTmp.Controls
                    For Each lblTmp In tlpTmp.Controls
                        iCnt += 1
                    Next
                Next
            Next

            'Resize
            ReDim Preserve astrText(0 To iCnt)

            'Initialize
            For i = 0 To astrText.GetUpperBound(0)
                ' The array has iCnt+1 slots (with 3 labels, indexes 0 to 3), and each starts as
                ' NA so that indexes no label fills still hold text.
                astrText(i) = "NA"
            Next

            'Fill
            i = 0
            For Each tpTmp In frm.TabControl1.Controls
                For Each tlpTmp In tpTmp.Controls
                    For Each lblTmp In tlpTmp.Controls
                        sTmp = lblTmp.Name
                        ' A name such as Label12 becomes "12" and fills index 12; a bare "Label"
                        ' leaves an empty string and is skipped, while an index above iCnt throws
                        ' and ends the fill, with the rest staying NA.
                        If sTmp.Contains("Label") Then
                            sTmp = sTmp.Replace("Label", "")
                            If IsNumeric(sTmp) Then
                                i = CInt(sTmp)
                                astrText(i) = lblTmp.Text
                            End If
                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            'Do nothing
        End Try

        ' This runs even after a failure, because the Catch swallows every exception.
        frm.Dispose()


        Return (astrText)

    End Function

    Public Function Meter2Feet(ByVal i16Meter As Short, ByVal iDecimalPlaces As Integer) As String

        Dim sTmp As String = ""
        Dim dFeet As Double

        ' Example: 100 m gives 328.083, which one decimal place formats as "328.1".
        dFeet = i16Meter * FEET_PER_METER

        ' Every value other than 0, 1 or 2, including negatives, falls through to three decimals.
        Select Case iDecimalPlaces
            Case 0
                sTmp = Format(dFeet, "#0")
            Case 1
                sTmp = Format(dFeet, "#0.0")
            Case 2
                sTmp = Format(dFeet, "#0.00")
            Case Else
                sTmp = Format(dFeet, "#0.000")
        End Select

        Return (sTmp)

    End Function


    Public Function MeterPerSecond2FeetPerSeconds(ByVal sngMeterPerSeconds As Single, ByVal iDecimalPlaces As Integer) As String

        Dim sTmp As String = ""
        Dim dFt As Double

        ' Example: 10 m/s gives 32.8083, which two decimal places format as "32.81".
        dFt = sngMeterPerSeconds * FEET_PER_METER

        Select Case iDecimalPlaces
            Case 0
                sTmp = Format(dFt, "#0")
            Case 1
                sTmp = Format(dFt, "#0.0")
            Case 2
                sTmp = Format(dFt, "#0.00")
            Case Else
                sTmp = Format(dFt, "#0.000")
        End Select

        Return (sTmp)

    End Function

    Public Function Celsius2Fahrenheit(ByVal sngCelsius As Single, ByVal iDecimalPlaces As Integer) As String

        Dim sTmp As String = ""
        Dim dFah As Double

        ' Example: 37 gives 98.6, which shows as "98.6" with one place and rounds to "99" with
        ' none.
        dFah = sngCelsius * 9 / 5 + 32

        Select Case iDecimalPlaces
            Case 0
                sTmp = Format(dFah, "#0")
            Case 1
                sTmp = Format(dFah, "#0.0")
            Case 2
                sTmp = Format(dFah, "#0.00")
            Case Else
                sTmp = Format(dFah, "#0.000")
        End Select

        Return (sTmp)


    End Function

    Public Function ObsConverter(ByVal sngObscuration As Single, ByVal bFeet2Meter As Boolean) As String

        Dim sngMeter As Single()
        Dim sngFt As Single()
        Dim i As Integer
        Dim sTmp As String

        ' Two parallel tables of 38 entries (0 to 37): a meter value and its feet value share the
        ' same index, so entries must be added or removed in pairs.
        ReDim sngMeter(0 To 37)
        ReDim sngFt(0 To 37)

        Try

            ' Starting at -1 and incrementing before each pair puts the first pair at index 0 and
            ' the last at 37.
            i = -1
            i += 1
            sngMeter(i) = 0.1 / 100
            sngFt(i) = 0.0003
            i += 1
            sngMeter(i) = 0.5 / 100
            sngFt(i) = 0.0015
            i += 1
            sngMeter(i) = 1 / 100
            sngFt(i) = 0.003
            i += 1
            sngMeter(i) = 1.5 / 100
            sngFt(i) = 0.005
            i += 1
            sngMeter(i) = 2 / 100
            sngFt(i) = 0.006
            i += 1
            sngMeter(i) = 2.5 / 100
            sngFt(i) = 0.008
            i += 1
            sngMeter(i) = 3 / 100
            sngFt(i) = 0.009
            i += 1
            sngMeter(i) = 4 / 100
            sngFt(i) = 0.012
            i += 1
            sngMeter(i) = 5 / 100
            sngFt(i) = 0.015
            i += 1
            sngMeter(i) = 6 / 100
            sngFt(i) = 0.018
            i += 1
            sngMeter(i) = 8 / 100
            sngFt(i) = 0.024
            i += 1
            sngMeter(i) = 10 / 100
            sngFt(i) = 0.03
            i += 1
            sngMeter(i) = 12 / 100
            sngFt(i) = 0.037
            i += 1
            sngMeter(i) = 13 / 100
            sngFt(i) = 0.04
            i += 1
            sngMeter(i) = 16 / 100
            sngFt(i) = 0.05
            i += 1
            sngMeter(i) = 20 / 100
            sngFt(i) = 0.06
            i += 1
            sngMeter(i) = 26 / 100
            sngFt(i) = 0.08
            i += 1
            sngMeter(i) = 30 / 100
            sngFt(i) = 0.09
            i += 1
            sngMeter(i) = 33 / 100
            sngFt(i) = 0.101
            i += 1
            sngMeter(i) = 40 / 100
            sngFt(i) = 0.12
            i += 1
            sngMeter(i) = 50 / 100
            sngFt(i) = 0.152
            i += 1
            sngMeter(i) = 53 / 100
            sngFt(i) = 0.162
            i += 1
            sngMeter(i) = 60 / 100
            sngFt(i) = 0.183
            i += 1
            sngMeter(i) = 66 / 100
            sngFt(i) = 0.201
            i += 1
            sngMeter(i) = 70 / 100
            sngFt(i) = 0.213
            i += 1
            sngMeter(i) = 80 / 100
            sngFt(i) = 0.244
            i += 1
            sngMeter(i) = 90 / 100
            sngFt(i) = 0.274
            i += 1
            sngMeter(i) = 1
            sngFt(i) = 0.305
            i += 1
            sngMeter(i) = 1.1
            sngFt(i) = 0.335
            i += 1
            sngMeter(i) = 1.2
            sngFt(i) = 0.366
            i += 1
            sngMeter(i) = 1.3
            sngFt(i) = 0.396
            i += 1
            sngMeter(i) = 1.4
            sngFt(i) = 0.427
            i += 1
            sngMeter(i) = 1.5
            sngFt(i) = 0.457
            i += 1
            sngMeter(i) = 1.6
            sngFt(i) = 0.488
            i += 1
            sngMeter(i) = 1.7
            sngFt(i) = 0.518
            i += 1
            sngMeter(i) = 1.8
            sngFt(i) = 0.549
            i += 1
            sngMeter(i) = 1.9
            sngFt(i) = 0.579
            i += 1
            sngMeter(i) = 2
            sngFt(i) = 0.61

            sTmp = ""

            If bFeet2Meter Then
                For i = 0 To sngMeter.GetUpperBound(0)
                    ' Both sides are truncated after scaling by 10000, so the match is on the
                    ' first four decimals; the first matching entry wins.
                    If Int(sngFt(i) * 10000) = Int(sngObscuration * 10000) Then
                        sTmp = Format(sngMeter(i), "#0.0000")
                        Exit For
                    End If
                Next
            Else
                For i = 0 To sngMeter.GetUpperBound(0)
                    ' Example: an input of 0.5 truncates to 500, matches the 50/100 entry at index
                    ' 21 and returns its feet value formatted as "0.152".
                    If Int(sngMeter(i) * 1000) = Int(sngObscuration * 1000) Then
                        ' Only the two smallest entries (0.0003 and 0.0015) get four decimals,
                        ' because three would show them as 0.000 and 0.002.
                        If i <= 1 Then
                            sTmp = Format(sngFt(i), "#0.0000")
                        Else
                            sTmp = Format(sngFt(i), "#0.000")
                        End If
                        Exit For
                    End If
                Next
            End If

            ' If no table entry matched, the value is converted with the factor: multiplied when
            ' the flag is set, divided otherwise. Example: 0.35 with the flag off gives about
            ' 0.1067, shown as "0.107".
            If sTmp = "" Then
                If bFeet2Meter Then
                    sTmp = Format(sngObscuration * FEET_PER_METER, "#0.000")
                Else
                    sTmp = Format(sngObscuration / FEET_PER_METER, "#0.000")
                End If
            End If

        Catch ex As Exception
            ' Any exception yields an empty string instead of a partial result.
            sTmp = ""
        End Try

        Return sTmp

    End Function 'ObsConverter


    Public Function ClearDescription(ByVal s As String) As String

        Dim sTmp As String = s
        Dim i As Integer
        Dim sHelp As String

        Try
            i = s.IndexOf("[")
            ' A bracket at position 0, or no bracket at all, leaves the input unchanged.
            If i > 0 Then
                sHelp = s.Substring(0, s.IndexOf("["))
                i = sHelp.LastIndexOf(" ")
                ' Only a single space directly before the bracket is cut off. Example: "Pump A
                ' [x]" gives "Pump A", while "Pump A[x]" is returned unchanged. With "A  [x]", one
                ' space remains.
                If sHelp.Length - 1 = i Then
                    sTmp = sHelp.Substring(0, i)
                End If
            End If
        Catch ex As Exception
        End Try

        ' A null input throws inside the Try, and the Catch lets it fall through to here,
        ' returning Nothing.
        Return sTmp

    End Function

End Class
