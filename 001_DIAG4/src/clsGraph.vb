Option Strict On
Option Explicit On

Imports System.Drawing.Drawing2D
Public Class clsGraph

    ''' <summary>
    ''' Stores a bar percent for callers between calls; the drawing methods below take their percent
    ''' as an argument and do not read this field.
    ''' </summary>
    Private mBargraphPercentValue As Int32 = 0
    Private mGaugePercentValue As Int32 = 0

    ''' <summary>
    ''' Each Left/Right pair gives the start and end colors of a horizontal gradient. Backcolor
    ''' paints the empty part of the bar, Forecolor the filled part, and Pointer the three-row
    ''' marker line.
    ''' </summary>
    Private mBargraphBackcolorLeft As Color = Color.White
    Private mBargraphBackcolorRight As Color = Color.WhiteSmoke
    Private mBargraphForecolorLeft As Color = Color.Yellow
    Private mBargraphForecolorRight As Color = Color.Gold
    Private mBargraphPointerLeft As Color = Color.CornflowerBlue
    Private mBargraphPointerRight As Color = Color.DarkBlue

    ''' <summary>
    ''' These colors have the same roles as the bar colors. Backcolor paints the gauge's top and
    ''' bottom bands, Forecolor its fixed middle band, and Pointer its marker.
    ''' </summary>
    Private mGaugeBackcolorLeft As Color = Color.White
    Private mGaugeBackcolorRight As Color = Color.WhiteSmoke
    Private mGaugeForecolorLeft As Color = Color.Yellow
    Private mGaugeForecolorRight As Color = Color.Gold
    Private mGaugePointerLeft As Color = Color.CornflowerBlue
    Private mGaugePointerRight As Color = Color.DarkBlue

    ''' <summary>
    ''' Maps a value in the min–max range onto 0–100 by dividing its distance above min by one
    ''' hundredth of the span. Example: value 25 with min 0 and max 200 gives 25 / 2 = 12.5, and
    ''' CType rounds half to even, so the result is 12. Results below 0 or above 100 are returned as
    ''' they are; the drawing methods clamp them.
    ''' </summary>
    Friend Function BargraphConvertToPercent(ByVal dValue As Double, ByVal dBargraphValueMin As Double, ByVal dBargraphValueMax As Double) As Int32
        'Convert measured value to a valid percent value.
        Dim iPercentValue As Int32

        Try
            ' When max equals min, the Double division gives infinity or NaN, and the conversion
            ' to Int32 throws. The empty Catch absorbs that, so the function returns 0, the
            ' default value of iPercentValue.
            iPercentValue = CType((dValue - dBargraphValueMin) / ((dBargraphValueMax - dBargraphValueMin) / 100), Int32)
        Catch ex As Exception
        End Try

        Return iPercentValue
    End Function

    Friend Property BargraphPercentValue() As Int32
        Get
            Return mBargraphPercentValue
        End Get
        Set(ByVal Value As Int32)
            mBargraphPercentValue = Value
        End Set
    End Property

    Friend Property GaugePercentValue() As Int32
        Get
            Return mGaugePercentValue
        End Get
        Set(ByVal Value As Int32)
            mGaugePercentValue = Value
        End Set
    End Property

    ''' <summary>
    ''' A new color is used only on the next draw call; setting it repaints nothing.
    ''' </summary>
    Friend Property BargraphBackcolorLeft() As Color
        Get
            Return mBargraphBackcolorLeft
        End Get
        Set(ByVal Value As Color)
            mBargraphBackcolorLeft = Value
        End Set
    End Property

    Friend Property BargraphBackcolorRight() As Color
        Get
            Return mBargraphBackcolorRight
        End Get
        Set(ByVal Value As Color)
            mBargraphBackcolorRight = Value
        End Set
    End Property

    Friend Property BargraphForecolorLeft() As Color
        Get
            Return mBargraphForecolorLeft
        End Get
        Set(ByVal Value As Color)
            mBargraphForecolorLeft = Value
        End Set
    End Property

    Friend Property BargraphForecolorRight() As Color
        Get
            Return mBargraphForecolorRight
        End Get
        Set(ByVal Value As Color)
            mBargraphForecolorRight = Value
        End Set
    End Property

    Friend Property BargraphPointerLeft() As Color
        Get
            Return mBargraphPointerLeft
        End Get
        Set(ByVal Value As Color)
            mBargraphPointerLeft = Value
        End Set
    End Property

    Friend Property BargraphPointerRight() As Color
        Get
            Return mBargraphPointerRight
        End Get
        Set(ByVal Value As Color)
            mBargraphPointerRight = Value
        End Set
    End Property

    Friend Property GaugeBackcolorLeft() As Color
        Get
            Return mGaugeBackcolorLeft
        End Get
        Set(ByVal Value As Color)
            mGaugeBackcolorLeft = Value
        End Set
    End Property

    Friend Property GaugeBackcolorRight() As Color
        Get
            Return mGaugeBackcolorRight
        End Get
        Set(ByVal Value As Color)
            mGaugeBackcolorRight = Value
        End Set
    End Property

    Friend Property GaugeForecolorLeft() As Color
        Get
            Return mGaugeForecolorLeft
        End Get
        Set(ByVal Value As Color)
            mGaugeForecolorLeft = Value
        End Set
    End Property

    Friend Property GaugeForecolorRight() As Color
        Get
            Return mGaugeForecolorRight
        End Get
        Set(ByVal Value As Color)
            mGaugeForecolorRight = Value
        End Set
    End Property
    Friend Property GaugePointerLeft() As Color
        Get
            Return mGaugePointerLeft
        End Get
        Set(ByVal Value As Color)
            mGaugePointerLeft = Value
        End Set
    End Property

    Friend Property GaugePointerRight() As Color
        Get
            Return mGaugePointerRight
        End Get
        Set(ByVal Value As Color)
            mGaugePointerRight = Value
        End Set
    End Property

    ''' <summary>
    ''' Draws the bar on the Graphics that a Paint event supplies. When called from the PictureBox's
    ''' Paint handler, the bar is redrawn on every repaint. It paints an empty part at the top, a
    ''' filled part below it, and then a pointer at the boundary.
    ''' </summary>
    Friend Sub BargraphPaint(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal objGraph As System.Windows.Forms.PictureBox, ByVal intPercent As Int32)
        'Draw the given percentvalue into the bar.
        Dim intHeightOffset As Int32
        Dim intPercentValue As Int32

        ' Only boxes with a FixedSingle border are drawn; any other style returns with nothing
        ' painted. The inner sizes below subtract 2 for the one-pixel border on each side.
        If objGraph.BorderStyle = BorderStyle.FixedSingle Then
            'Set the forecolor according to the percentvalue within a specific range.
            If intPercent < 0 Then
                ' Clamping to 0–100 keeps the fill inside the box. For example, 130 draws as a
                ' full bar and -5 as an empty one.
                intPercentValue = 0
            Else
                If intPercent > 100 Then
                    intPercentValue = 100
                Else
                    intPercentValue = intPercent
                End If
            End If

            Dim intPictureBoxInnerHeight As Int32 = objGraph.Height - 2
            Dim intPictureBoxInnerWidth As Int32 = objGraph.Width - 2

            ' The offset is the y coordinate of the fill's top edge, counted down from the top.
            ' The "/" operator yields a Double, and CType rounds it. Example: a box 102 high has
            ' inner height 100, so 30 percent gives 100 - 30 = 70; rows 0–69 stay empty and the
            ' fill starts at row 70. At 100 percent the offset is 0.
            intHeightOffset = CType(intPictureBoxInnerHeight - ((intPercentValue * intPictureBoxInnerHeight) / 100), Int32)

            ' The empty part is skipped when the offset is 0, that is, for a full bar, because a
            ' zero-height rectangle has nothing to fill.
            If intPictureBoxInnerWidth > 0 And intHeightOffset > 0 Then
                Dim GradientRectangleTop As Rectangle = New Rectangle(0, 0, intPictureBoxInnerWidth, intHeightOffset)
                Dim brushTop As New LinearGradientBrush(GradientRectangleTop, BargraphBackcolorLeft, mBargraphBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushTop, GradientRectangleTop)
                ' Each brush holds a GDI+ resource and is disposed as soon as its rectangle is
                ' filled.
                brushTop.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                ' The fill starts at the offset and is a whole inner height tall, so it always
                ' reaches the bottom edge. Any rows past the box fall outside the drawable area
                ' and are not shown.
                Dim GradientRectangleBottom As Rectangle = New Rectangle(0, intHeightOffset, intPictureBoxInnerWidth, intPictureBoxInnerHeight)
                Dim brushBottom As New LinearGradientBrush(GradientRectangleBottom, mBargraphForecolorLeft, mBargraphForecolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushBottom, GradientRectangleBottom)
                brushBottom.Dispose()
            End If

            ' The pointer is drawn last so it lies on top of both parts, covering rows offset-1 to
            ' offset+1. At 100 percent its top row is -1, which falls outside the box.
            If intPictureBoxInnerWidth > 0 Then
                Dim GradientRectanglePointer As Rectangle = New Rectangle(0, intHeightOffset - 1, intPictureBoxInnerWidth, 3)
                Dim brushPointer As New LinearGradientBrush(GradientRectanglePointer, BargraphPointerLeft, BargraphPointerRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushPointer, GradientRectanglePointer)
                brushPointer.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same geometry and colors as BargraphPaint but draws at once through CreateGraphics
    ''' rather than inside a Paint event. A later repaint of the PictureBox erases this drawing
    ''' unless its Paint handler draws again, so changes to the layout must be made in both methods.
    ''' </summary>
    Friend Sub Bargraph(ByVal objGraph As System.Windows.Forms.PictureBox, ByVal intPercent As Int32)
        'Draw the given percentvalue into the bar. 
        Dim intHeightOffset As Int32
        Dim intPercentValue As Int32

        If objGraph.BorderStyle = BorderStyle.FixedSingle Then
            'Set the forecolor according to the percentvalue within a specific range.
            If intPercent < 0 Then
                intPercentValue = 0
            Else
                If intPercent > 100 Then
                    intPercentValue = 100
                Else
                    intPercentValue = intPercent
                End If
            End If

            Dim intPictureBoxInnerHeight As Int32 = objGraph.Height - 2
            Dim intPictureBoxInnerWidth As Int32 = objGraph.Width - 2

            ' This must match the offset calculation in BargraphPaint, or the bar will jump
            ' between immediate drawing and repainting.
            intHeightOffset = CType(intPictureBoxInnerHeight - ((intPercentValue * intPictureBoxInnerHeight) / 100), Int32)

            If intPictureBoxInnerWidth > 0 And intHeightOffset > 0 Then
                'Draw the blank part of the graph.
                Dim GradientRectangleTop As Rectangle = New Rectangle(0, 0, intPictureBoxInnerWidth, intHeightOffset)
                Dim brushTop As New LinearGradientBrush(GradientRectangleTop, BargraphBackcolorLeft, BargraphBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                ' A fresh Graphics is created for each rectangle and released by the Using block;
                ' the brush is disposed separately afterwards.
                Using g As Graphics = objGraph.CreateGraphics
                    g.FillRectangle(brushTop, GradientRectangleTop)
                End Using
                brushTop.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                'Draw the colorized part of the graph.
                Dim GradientRectangleBottom As Rectangle = New Rectangle(0, intHeightOffset, intPictureBoxInnerWidth, intPictureBoxInnerHeight)
                Dim brushBottom As New LinearGradientBrush(GradientRectangleBottom, mBargraphForecolorLeft, BargraphForecolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                Using g As Graphics = objGraph.CreateGraphics
                    g.FillRectangle(brushBottom, GradientRectangleBottom)
                End Using
                brushBottom.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 Then
                'Draw the pointer.
                Dim GradientRectanglePointer As Rectangle = New Rectangle(0, intHeightOffset - 1, intPictureBoxInnerWidth, 3)
                Dim brushPointer As New LinearGradientBrush(GradientRectanglePointer, BargraphPointerLeft, BargraphPointerRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                Using g As Graphics = objGraph.CreateGraphics
                    g.FillRectangle(brushPointer, GradientRectanglePointer)
                End Using
                brushPointer.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the gauge on the Paint event's Graphics in this order: background top and bottom
    ''' bands, the foreground middle band, and finally a pointer at the mapped input. The middle
    ''' band is fixed at 20–80 percent of the height; only the pointer moves with the input.
    ''' </summary>
    Friend Sub GaugePaint(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal objGauge As System.Windows.Forms.PictureBox, ByVal intPercent As Int32)
        'Draw the given percentvalue into the gauge.
        Dim intHeightOffset As Int32
        Dim dPercentValue As Double
        Dim intHeightGaugeTop As Int32
        Dim intHeightGaugeCenter As Int32

        ' As with the bar, nothing is drawn unless the box has a FixedSingle border.
        If objGauge.BorderStyle = BorderStyle.FixedSingle Then
            'Set the forecolor according to the percentvalue within a specific range.
            If intPercent < -166 Then
                dPercentValue = -166
            Else
                If intPercent > 166 Then
                    dPercentValue = 166
                Else
                    dPercentValue = intPercent
                End If
            End If

            Dim intPictureBoxInnerHeight As Int32 = objGauge.Height - 2
            Dim intPictureBoxInnerWidth As Int32 = objGauge.Width - 2

            ' The input is scaled to 30 percent around a midpoint of 50. An input of 0 lands at
            ' 50, +100 at 80 and -100 at 20, which are exactly the edges of the middle band.
            dPercentValue = (0.30000000000000004 * dPercentValue) + 50

            'Calculate the centerline of the graph.
            intHeightOffset = CType(intPictureBoxInnerHeight - ((dPercentValue * intPictureBoxInnerHeight) / 100), Int32)
            ' The top band takes 20 percent of the inner height and the middle band 60 percent.
            ' The bottom band starts at 80 percent and reuses the top band's height. Example: with
            ' inner height 100 the bands cover rows 0–19, 20–79 and 80–99. An input of 0 puts the
            ' pointer at y 50, +100 at y 20 and -100 at y 80.
            intHeightGaugeTop = CType(intPictureBoxInnerHeight - ((80 * intPictureBoxInnerHeight) / 100), Int32)
            intHeightGaugeCenter = CType((60 * intPictureBoxInnerHeight) / 100, Int32)

            ' The two background bands fill rows separate from the middle band, so the order among
            ' the three band fills does not matter; only the pointer has to come last.
            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                Dim GradientRectangleTop As Rectangle = New Rectangle(0, 0, intPictureBoxInnerWidth, intHeightGaugeTop)
                Dim brushTop As New LinearGradientBrush(GradientRectangleTop, GaugeBackcolorLeft, mGaugeBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushTop, GradientRectangleTop)
                brushTop.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                Dim GradientRectangleBottom As Rectangle = New Rectangle(0, intHeightGaugeTop + intHeightGaugeCenter, intPictureBoxInnerWidth, intHeightGaugeTop)
                Dim brushBottom As New LinearGradientBrush(GradientRectangleBottom, GaugeBackcolorLeft, GaugeBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushBottom, GradientRectangleBottom)
                brushBottom.Dispose()
            End If

            ' The middle band is skipped only when the inner height is so small that 60 percent of
            ' it rounds to 0.
            If intPictureBoxInnerWidth > 0 And intHeightGaugeCenter > 0 Then
                Dim GradientRectangleCenter As Rectangle = New Rectangle(0, intHeightGaugeTop, intPictureBoxInnerWidth, intHeightGaugeCenter)
                Dim brushCenter As New LinearGradientBrush(GradientRectangleCenter, GaugeForecolorLeft, GaugeForecolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushCenter, GradientRectangleCenter)
                brushCenter.Dispose()
            End If

            ' The pointer is three rows centered on the offset and is drawn last, so it lies over
            ' whichever band it falls in.
            If intPictureBoxInnerWidth > 0 Then
                Dim GradientRectanglePointer As Rectangle = New Rectangle(0, intHeightOffset - 1, intPictureBoxInnerWidth, 3)
                Dim brushPointer As New LinearGradientBrush(GradientRectanglePointer, GaugePointerLeft, GaugePointerRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brushPointer, GradientRectanglePointer)
                brushPointer.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same geometry as GaugePaint but draws at once through CreateGraphics. The drawing
    ''' is lost on the next repaint unless the Paint handler redraws it.
    ''' </summary>
    Friend Sub Gauge(ByVal objGauge As System.Windows.Forms.PictureBox, ByVal intPercent As Int32)
        'Draw the given percentvalue into the gauge.
        Dim intHeightOffset As Int32
        Dim dPercentValue As Double
        Dim intHeightGaugeTop As Int32
        Dim intHeightGaugeCenter As Int32

        If objGauge.BorderStyle = BorderStyle.FixedSingle Then
            'Set the forecolor according to the percentvalue within a specific range.
            If intPercent < -166 Then
                dPercentValue = -166
            Else
                If intPercent > 166 Then
                    dPercentValue = 166
                Else
                    dPercentValue = intPercent
                End If
            End If

            Dim intPictureBoxInnerHeight As Int32 = objGauge.Height - 2
            Dim intPictureBoxInnerWidth As Int32 = objGauge.Width - 2

            ' This is the same mapping as in GaugePaint; change both together so the pointer stays
            ' in the same place whether it is drawn immediately or repainted.
            dPercentValue = (0.30000000000000004 * dPercentValue) + 50

            'Calculate the centerline of the graph.
            intHeightOffset = CType(intPictureBoxInnerHeight - ((dPercentValue * intPictureBoxInnerHeight) / 100), Int32)
            intHeightGaugeTop = CType(intPictureBoxInnerHeight - ((80 * intPictureBoxInnerHeight) / 100), Int32)
            intHeightGaugeCenter = CType((60 * intPictureBoxInnerHeight) / 100, Int32)

            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                'Draw the top part of the meter.
                Dim GradientRectangleTop As Rectangle = New Rectangle(0, 0, intPictureBoxInnerWidth, intHeightGaugeTop)
                Dim brushTop As New LinearGradientBrush(GradientRectangleTop, GaugeBackcolorLeft, mGaugeBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                ' Each band gets its own short-lived Graphics from the PictureBox, released by the
                ' Using block.
                Using g As Graphics = objGauge.CreateGraphics
                    g.FillRectangle(brushTop, GradientRectangleTop)
                End Using
                brushTop.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 And intPictureBoxInnerHeight > 0 Then
                'Draw the  bottom part of the meter.
                Dim GradientRectangleBottom As Rectangle = New Rectangle(0, intHeightGaugeTop + intHeightGaugeCenter, intPictureBoxInnerWidth, intHeightGaugeTop)
                Dim brushBottom As New LinearGradientBrush(GradientRectangleBottom, GaugeBackcolorLeft, GaugeBackcolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                Using g As Graphics = objGauge.CreateGraphics
                    g.FillRectangle(brushBottom, GradientRectangleBottom)
                End Using
                brushBottom.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 And intHeightGaugeCenter > 0 Then
                'Draw the colorized part of the graph.
                Dim GradientRectangleCenter As Rectangle = New Rectangle(0, intHeightGaugeTop, intPictureBoxInnerWidth, intHeightGaugeCenter)
                Dim brushCenter As New LinearGradientBrush(GradientRectangleCenter, GaugeForecolorLeft, GaugeForecolorRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                Using g As Graphics = objGauge.CreateGraphics
                    g.FillRectangle(brushCenter, GradientRectangleCenter)
                End Using
                brushCenter.Dispose()
            End If

            If intPictureBoxInnerWidth > 0 Then
                'Draw the pointer.
                Dim GradientRectanglePointer As Rectangle = New Rectangle(0, intHeightOffset - 1, intPictureBoxInnerWidth, 3)
                Dim brushPointer As New LinearGradientBrush(GradientRectanglePointer, GaugePointerLeft, GaugePointerRight, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                Using g As Graphics = objGauge.CreateGraphics
                    g.FillRectangle(brushPointer, GradientRectanglePointer)
                End Using
                brushPointer.Dispose()
            End If
        End If
    End Sub

End Class
