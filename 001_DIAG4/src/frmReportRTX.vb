Public Class frmReportRTX

    Private Const F_BOLD As String = "F_BOLD"
    Private Const F_UNLI As String = "F_UNLI"
    Private Const F_ITAL As String = "F_ITAL"
    Private Const F_CENT As String = "F_CENT"
    Private Const REPORT_MARGIN As Integer = 20
    Private Const LINE_SPACING As Single = 2

    Private masLines() As String
    Private masFormat(,) As String
    Private maiColumnStart() As Integer
    Private msngPageWidth As Single

    ''' <summary>
    ''' Takes a report and draws it into picReport. In each line vbTab moves to the next of
    ''' aiColumnStart (pixels from the left margin); trailing markers F_BOLD, F_UNLI, F_ITAL and
    ''' F_CENT set the style of the whole line; each word asFormat(i, 0) takes the style marker or
    ''' the font size (a number) of asFormat(i, 1). Nothing entries in asLines are passed over.
    ''' </summary>
    Friend Sub DataIn(ByVal sHeadline As String, ByVal sDocumentName As String, ByVal asLines() As String, ByVal asFormat(,) As String, ByVal aiColumnStart() As Integer)
        Me.Text = sHeadline & " - " & sDocumentName
        masLines = asLines
        masFormat = asFormat
        maiColumnStart = aiColumnStart
        ' The first pass measures width and height, the second draws.
        Dim iHeight As Integer
        Using bmpMeasure As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmpMeasure)
            msngPageWidth = 0
            iHeight = DrawLines(g, False)
        End Using
        Dim bmpReport As New Bitmap(CInt(msngPageWidth) + 2 * REPORT_MARGIN, iHeight + REPORT_MARGIN)
        Using g As Graphics = Graphics.FromImage(bmpReport)
            g.Clear(Color.White)
            DrawLines(g, True)
        End Using
        picReport.Image = bmpReport
    End Sub

    Private Function StyleOf(ByVal sMarker As String) As FontStyle
        Select Case sMarker
            Case F_BOLD
                Return FontStyle.Bold
            Case F_UNLI
                Return FontStyle.Underline
            Case F_ITAL
                Return FontStyle.Italic
            Case Else
                Return FontStyle.Regular
        End Select
    End Function

    ''' <summary>
    ''' Lays out (and with bDraw draws) every line; returns the height used. The widest line sets
    ''' msngPageWidth, on which F_CENT lines are centred.
    ''' </summary>
    Private Function DrawLines(ByVal g As Graphics, ByVal bDraw As Boolean) As Integer
        Dim oFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone, StringFormat)
        oFormat.FormatFlags = oFormat.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        Dim sngY As Single = REPORT_MARGIN
        If masLines Is Nothing Then Return REPORT_MARGIN
        For Each sLine As String In masLines
            If sLine Is Nothing Then Continue For
            Dim sText As String = sLine
            Dim eStyle As FontStyle = FontStyle.Regular
            Dim bCenter As Boolean = False
            Dim bFound As Boolean = True
            Do While bFound
                bFound = False
                For Each sMarker As String In {F_BOLD, F_UNLI, F_ITAL, F_CENT}
                    If sText.EndsWith(sMarker) Then
                        sText = sText.Substring(0, sText.Length - sMarker.Length)
                        If sMarker = F_CENT Then bCenter = True Else eStyle = eStyle Or StyleOf(sMarker)
                        bFound = True
                    End If
                Next
            Loop
            Dim oLineFont As New Font(Me.Font, eStyle)
            Dim lstText As New List(Of String)
            Dim lstFont As New List(Of Font)
            Dim lstX As New List(Of Single)
            Dim sngX As Single = 0
            Dim sngHeight As Single = oLineFont.GetHeight(g)
            Dim asSegment() As String = sText.Split(ControlChars.Tab)
            For iSegment As Integer = 0 To asSegment.GetUpperBound(0)
                If iSegment > 0 Then
                    ' next column start right of the text so far, else one space further
                    Dim sngNext As Single = sngX + g.MeasureString(" ", oLineFont, PointF.Empty, oFormat).Width
                    If maiColumnStart IsNot Nothing Then
                        For Each iColumn As Integer In maiColumnStart
                            If iColumn > sngX Then sngNext = iColumn : Exit For
                        Next
                    End If
                    sngX = sngNext
                End If
                Dim sRest As String = asSegment(iSegment)
                Do While sRest <> ""
                    ' the first format word in the rest of the segment
                    Dim iPos As Integer = sRest.Length
                    Dim iLength As Integer = 0
                    Dim oWordFont As Font = oLineFont
                    If masFormat IsNot Nothing Then
                        For i As Integer = 0 To masFormat.GetUpperBound(0)
                            Dim sWord As String = masFormat(i, 0)
                            If Not String.IsNullOrEmpty(sWord) AndAlso sRest.IndexOf(sWord) >= 0 AndAlso sRest.IndexOf(sWord) < iPos Then
                                iPos = sRest.IndexOf(sWord)
                                iLength = sWord.Length
                                If IsNumeric(masFormat(i, 1)) Then
                                    oWordFont = New Font(oLineFont.FontFamily, CSng(masFormat(i, 1)), oLineFont.Style)
                                Else
                                    oWordFont = New Font(oLineFont, oLineFont.Style Or StyleOf(masFormat(i, 1)))
                                End If
                            End If
                        Next
                    End If
                    ' the text before the word in the line's font, then the word in its own
                    For iRun As Integer = 0 To 1
                        Dim sRun As String = If(iRun = 0, sRest.Substring(0, iPos), sRest.Substring(iPos, iLength))
                        Dim oFont As Font = If(iRun = 0, oLineFont, oWordFont)
                        If sRun = "" Then Continue For
                        lstText.Add(sRun)
                        lstFont.Add(oFont)
                        lstX.Add(sngX)
                        sngX += g.MeasureString(sRun, oFont, PointF.Empty, oFormat).Width
                        sngHeight = Math.Max(sngHeight, oFont.GetHeight(g))
                    Next
                    sRest = sRest.Substring(iPos + iLength)
                Loop
            Next
            msngPageWidth = Math.Max(msngPageWidth, sngX)
            If bDraw Then
                Dim sngShift As Single = If(bCenter, (msngPageWidth - sngX) / 2, 0)
                For i As Integer = 0 To lstText.Count - 1
                    Dim sngLeft As Single = REPORT_MARGIN + sngShift + lstX(i)
                    g.DrawString(lstText(i), lstFont(i), Brushes.Black, sngLeft, sngY + sngHeight - lstFont(i).GetHeight(g), oFormat)
                    ' libgdiplus (Mono) draws no underline itself
                    If lstFont(i).Underline Then g.DrawLine(Pens.Black, sngLeft, sngY + sngHeight, sngLeft + g.MeasureString(lstText(i), lstFont(i), PointF.Empty, oFormat).Width, sngY + sngHeight)
                Next
            End If
            sngY += sngHeight + LINE_SPACING
        Next
        Return CInt(Math.Ceiling(sngY))
    End Function

End Class
