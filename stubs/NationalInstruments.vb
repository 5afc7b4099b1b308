' Stand-in for the National Instruments Measurement Studio UI controls (NationalInstruments.UI and
' NationalInstruments.UI.WindowsForms): a lamp (Led), a dial (Meter), a strip graph of appended points
' (WaveformGraph with WaveformPlot and axes) and a slider (Slide), written from how ObbeLia uses them.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace NationalInstruments.UI
    ' Where an enum has no member at 0, the unnamed 0 is the plain default: solid line, no fill,
    ' no border, no coercion, axis on the left.
    Public Enum AxisMode
        AutoScaleLoose
        Fixed
    End Enum

    Public Enum BindableWaveformGraphMethod
        ReplaceWaveform
    End Enum

    Public Enum Border
        Raised = 1
    End Enum

    Public Enum LedStyle
        Round3D
    End Enum

    Public Enum LineStyle
        Dash = 1
        Dot
        None
    End Enum

    Public Enum NumericCoercionMode
        ToInterval = 1
    End Enum

    Public Enum PlotFillMode
        ToZeroLine = 1
    End Enum

    Public Enum PropertyEditorRenderMode
        Custom
    End Enum

    Public Enum ScaleInteractionMode
        PanOnly
    End Enum

    Public Enum YAxisPosition
        RightBottom = 1
    End Enum

    Public Class Range
        ''' <summary>
        ''' Minimum and Maximum are Friend fields in this stub, so code outside this assembly cannot
        ''' read them, unlike the library's Range, which exposes them as public properties.
        ''' </summary>
        Friend ReadOnly Minimum, Maximum As Double

        Public Sub New(minimum As Double, maximum As Double)
            Me.Minimum = minimum
            Me.Maximum = maximum
        End Sub
    End Class

    ' Angles in degrees, counter-clockwise from 3 o'clock: Arc(180, -180) runs from the left over the top to the right.
    Public Class Arc
        Friend ReadOnly StartAngle, SweepAngle As Single

        Public Sub New(startAngle As Single, sweepAngle As Single)
            Me.StartAngle = startAngle
            Me.SweepAngle = sweepAngle
        End Sub
    End Class

    Public Class AxisMajorDivisions
        Public Property GridLineStyle As LineStyle
        Public Property GridVisible As Boolean

        Friend Sub New()
        End Sub
    End Class

    Public Class XYPlotDataChangedEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub
    End Class

    Public Delegate Sub XYPlotDataChangedEventHandler(sender As Object, e As XYPlotDataChangedEventArgs)

    Public Class XAxis
        Inherits Component
        Public Property InteractionMode As ScaleInteractionMode
        Public ReadOnly Property MajorDivisions As New AxisMajorDivisions
        Public Property Mode As AxisMode
        Public Property OriginLineVisible As Boolean
        Public Property Range As New Range(0, 10)
        Public Property Visible As Boolean = True
    End Class

    Public Class YAxis
        Inherits Component
        Public Property Caption As String = ""
        Public Property CaptionPosition As YAxisPosition
        Public ReadOnly Property MajorDivisions As New AxisMajorDivisions
        Public Property MinimumWidth As Integer
        Public Property Mode As AxisMode
        Public Property Position As YAxisPosition
        Public Property Range As New Range(0, 10)
    End Class

    Public Class WaveformPlot
        Inherits Component
        Friend Graph As WindowsForms.WaveformGraph
        Friend ReadOnly Points As New List(Of Double)
        Public Property LineColor As Color = Color.Lime
        Public Property LineToBaseColor As Color = Color.Lime
        Public Property FillMode As PlotFillMode
        Public Property LineStyle As LineStyle
        Public Property LineToBaseWidth As Single = 1
        Public Property LineWidth As Single = 1
        Public Property SmoothUpdates As Boolean
        Public Property XAxis As XAxis
        Public Property YAxis As YAxis

        Public Sub PlotYAppend(yValue As Double)
            Points.Add(yValue)
            ' Keep as many points as a fixed X axis shows, else a few hundred.
            Dim keep = 500
            ' This stub trims appended points to the fixed X span plus one, or to 500. The
            ' library's WaveformPlot instead keeps appended data up to its HistoryCapacity,
            ' whatever the axis mode.
            If XAxis IsNot Nothing AndAlso XAxis.Mode = AxisMode.Fixed Then keep = CInt(XAxis.Range.Maximum - XAxis.Range.Minimum) + 1
            If Points.Count > keep Then Points.RemoveRange(0, Points.Count - keep)
            If Graph IsNot Nothing Then Graph.DataAppended()
        End Sub
    End Class

    Public Class WaveformPlotCollection
        Inherits Collection(Of WaveformPlot)
        Private ReadOnly Owner As WindowsForms.WaveformGraph

        Friend Sub New(owner As WindowsForms.WaveformGraph)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(items As WaveformPlot())
            For Each one In items
                Add(one)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As WaveformPlot)
            MyBase.InsertItem(index, item)
            item.Graph = Owner
        End Sub
    End Class

    Public Class XAxisCollection
        Inherits Collection(Of XAxis)

        Friend Sub New()
        End Sub

        Public Sub AddRange(items As XAxis())
            For Each one In items
                Add(one)
            Next
        End Sub
    End Class

    Public Class YAxisCollection
        Inherits Collection(Of YAxis)

        Friend Sub New()
        End Sub

        Public Sub AddRange(items As YAxis())
            For Each one In items
                Add(one)
            Next
        End Sub
    End Class
End Namespace

Namespace NationalInstruments.UI.WindowsForms
    Public Class Led
        Inherits Control
        Implements ISupportInitialize
        ''' <summary>
        ''' The lit colour is fixed at Lime in this stub, unlike the library's Led, which exposes it
        ''' as the settable OnColor property.
        ''' </summary>
        Private ReadOnly OnColor As Color = Color.Lime
        Private LedValue As Boolean
        Private LedOffColor As Color = Color.DarkGreen

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Stored but ignored: this stub always paints a round lamp, while the library's Led also
        ''' draws square styles when LedStyle asks for them.
        ''' </summary>
        Public Property LedStyle As LedStyle

        Public Property Value As Boolean
            Get
                Return LedValue
            End Get
            Set(value As Boolean)
                LedValue = value
                Invalidate()
            End Set
        End Property

        Public Property OffColor As Color
            Get
                Return LedOffColor
            End Get
            Set(value As Color)
                LedOffColor = value
                Invalidate()
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' A round lamp, lit from the upper left.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim lamp = If(LedValue, OnColor, LedOffColor)
            Dim size = Math.Min(Width, Height) - 4
            If size < 2 Then Return
            Dim bounds As New Rectangle((Width - size) \ 2, (Height - size) \ 2, size, size)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As New GraphicsPath, edge As New Pen(ControlPaint.Dark(lamp), 2)
                path.AddEllipse(bounds)
                Using brush As New PathGradientBrush(path)
                    brush.CenterColor = ControlPaint.LightLight(lamp)
                    brush.CenterPoint = New PointF(bounds.X + size * 0.35F, bounds.Y + size * 0.35F)
                    brush.SurroundColors = {lamp}
                    e.Graphics.FillPath(brush, path)
                End Using
                e.Graphics.DrawEllipse(edge, bounds)
            End Using
        End Sub
    End Class

    Public Class Meter
        Inherits Control
        Implements ISupportInitialize
        Private MeterValue As Double

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property AntiAliased As Boolean = True
        Public Property Border As Border
        Public Property CaptionBackColor As Color = Color.Transparent
        Public Property CaptionFont As Font = DefaultFont
        Public Property CaptionForeColor As Color = Color.Black
        Public Property DialColor As Color = Color.Silver
        Public Property ImmediateUpdates As Boolean
        Public Property PointerColor As Color = Color.Black
        Public Property Range As New Range(0, 10)
        Public Property ScaleArc As New Arc(225, -270)
        Public Property SpindleColor As Color = Color.DimGray
        Public Property SpindleVisible As Boolean = True

        Public Property Value As Double
            Get
                Return MeterValue
            End Get
            Set(value As Double)
                MeterValue = value
                If ImmediateUpdates Then Refresh() Else Invalidate()
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If AntiAliased Then g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area = ClientRectangle
            If Border = Border.Raised Then ControlPaint.DrawBorder3D(g, area, Border3DStyle.Raised)
            area.Inflate(-4, -4)
            ' Fit the arc and its centre into the control.
            Dim start = ScaleArc.StartAngle, sweep = ScaleArc.SweepAngle
            Dim minX = 0.0, maxX = 0.0, minY = 0.0, maxY = 0.0
            For i = 0 To 36
                Dim angle = (start + sweep * i / 36) * Math.PI / 180
                minX = Math.Min(minX, Math.Cos(angle)) : maxX = Math.Max(maxX, Math.Cos(angle))
                minY = Math.Min(minY, -Math.Sin(angle)) : maxY = Math.Max(maxY, -Math.Sin(angle))
            Next
            Dim radius = Math.Min(area.Width / Math.Max(maxX - minX, 0.01), area.Height / Math.Max(maxY - minY, 0.01))
            If radius < 4 Then Return
            Dim cx = area.X + (area.Width - radius * (maxX - minX)) / 2 - radius * minX
            Dim cy = area.Y + (area.Height - radius * (maxY - minY)) / 2 - radius * minY
            Dim dial As New RectangleF(CSng(cx - radius), CSng(cy - radius), CSng(2 * radius), CSng(2 * radius))
            Dim span = Range.Maximum - Range.Minimum
            ' Point at a fraction of the radius for a value on the scale.
            Dim At = Function(v As Double, part As Double)
                         Dim angle = (start + sweep * If(span = 0, 0, (Math.Min(Math.Max(v, Range.Minimum), Range.Maximum) - Range.Minimum) / span)) * Math.PI / 180
                         Return New PointF(CSng(cx + radius * part * Math.Cos(angle)), CSng(cy - radius * part * Math.Sin(angle)))
                     End Function
            Using dialBrush As New SolidBrush(DialColor), scalePen As New Pen(ForeColor), ink As New SolidBrush(ForeColor),
                  pointer As New Pen(PointerColor, CSng(Math.Max(2, radius / 60))), spindle As New SolidBrush(SpindleColor),
                  centred As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.FillPie(dialBrush, dial.X, dial.Y, dial.Width, dial.Height, -start, -sweep)
                g.DrawArc(scalePen, dial, -start, -sweep)
                For i = 0 To 10
                    Dim v = Range.Minimum + span * i / 10
                    g.DrawLine(scalePen, At(v, 1), At(v, If(i Mod 2 = 0, 0.88, 0.94)))
                    If i Mod 2 = 0 Then g.DrawString(v.ToString("0.##"), Font, ink, At(v, 0.74), centred)
                Next
                g.DrawLine(pointer, CSng(cx), CSng(cy), At(MeterValue, 0.92).X, At(MeterValue, 0.92).Y)
                If SpindleVisible Then g.FillEllipse(spindle, CSng(cx - radius / 12), CSng(cy - radius / 12), CSng(radius / 6), CSng(radius / 6))
                If Text <> "" Then
                    Dim size = g.MeasureString(Text, CaptionFont)
                    Dim box As New RectangleF(area.X + (area.Width - size.Width) / 2, area.Bottom - size.Height, size.Width, size.Height)
                    Using back As New SolidBrush(CaptionBackColor), fore As New SolidBrush(CaptionForeColor)
                        g.FillRectangle(back, box)
                        g.DrawString(Text, CaptionFont, fore, box.Location)
                    End Using
                End If
            End Using
        End Sub
    End Class

    ' A slider along its longer side (taller than wide = vertical, minimum at the bottom).
    Public Class Slide
        Inherits Control
        Implements ISupportInitialize
        Private Const Inset = 8
        Private ReadOnly FillColor As Color = Color.DodgerBlue
        Private SlideValue As Double
        Private SlideRange As New Range(0, 10)
        Private Initializing As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CoercionInterval As Double = 1
        Public Property CoercionIntervalBase As Double
        Public Property CoercionMode As NumericCoercionMode
        Public Property FillBackColor As Color = Color.White
        Public Property PointerColor As Color = Color.Silver

        Public Property Range As Range
            Get
                Return SlideRange
            End Get
            Set(value As Range)
                SlideRange = value
                SlideValue = Math.Min(Math.Max(SlideValue, value.Minimum), value.Maximum)
                Invalidate()
            End Set
        End Property

        ' Coerced to the interval, held within Range; a change raises ValueChanged.
        Public Property Value As Double
            Get
                Return SlideValue
            End Get
            Set(value As Double)
                If CoercionMode = NumericCoercionMode.ToInterval AndAlso CoercionInterval > 0 Then
                    value = CoercionIntervalBase + Math.Round((value - CoercionIntervalBase) / CoercionInterval) * CoercionInterval
                End If
                value = Math.Min(Math.Max(value, SlideRange.Minimum), SlideRange.Maximum)
                If value = SlideValue Then Return
                SlideValue = value
                Invalidate()
                If Not Initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' No ValueChanged while the designer sets the slide up.
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub

        Private ReadOnly Property Vertical As Boolean
            Get
                Return Height > Width
            End Get
        End Property

        Private ReadOnly Property Track As Integer
            Get
                Return Math.Max(If(Vertical, Height, Width) - 2 * Inset, 1)
            End Get
        End Property

        ' Distance along the track of a value.
        Private Function Along(v As Double) As Single
            Dim span = SlideRange.Maximum - SlideRange.Minimum
            Return CSng(Inset + If(span = 0, 0, (v - SlideRange.Minimum) / span * Track))
        End Function

        ' A rectangle given along the track (from the minimum end) and across it.
        Private Function Box(start As Single, across As Single, length As Single, thickness As Single) As RectangleF
            If Vertical Then Return New RectangleF(across, Height - start - length, thickness, length)
            Return New RectangleF(start, across, length, thickness)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, position = Along(SlideValue)
            Using back As New SolidBrush(FillBackColor), fill As New SolidBrush(FillColor), thumb As New SolidBrush(PointerColor),
                  ink As New SolidBrush(ForeColor), label As New StringFormat
                g.FillRectangle(back, Box(Inset, 6, Track, 8))
                g.FillRectangle(fill, Box(Inset, 6, position - Inset, 8))
                label.Alignment = If(Vertical, StringAlignment.Near, StringAlignment.Center)
                label.LineAlignment = If(Vertical, StringAlignment.Center, StringAlignment.Near)
                For i = 0 To 4
                    Dim v = SlideRange.Minimum + (SlideRange.Maximum - SlideRange.Minimum) * i / 4
                    Dim mark = Box(Along(v), 24, 0, 0).Location
                    g.DrawString(v.ToString("0.##"), Font, ink, mark, label)
                Next
                Dim knob = Rectangle.Round(Box(position - 5, 1, 10, 18))
                g.FillRectangle(thumb, knob)
                ControlPaint.DrawBorder3D(g, knob, Border3DStyle.Raised)
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Drag(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Drag(e)
        End Sub

        Private Sub Drag(e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim distance = If(Vertical, Height - e.Y, e.X) - Inset
            Value = SlideRange.Minimum + distance / Track * (SlideRange.Maximum - SlideRange.Minimum)
        End Sub
    End Class

    ' Plots the points appended to its plots: the latest ones across the width, over its axes' ranges.
    Public Class WaveformGraph
        Inherits Control
        Implements ISupportInitialize

        Public Event PlotDataChanged As XYPlotDataChangedEventHandler

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
            Plots = New WaveformPlotCollection(Me)
        End Sub

        Public Property BindingMethod As BindableWaveformGraphMethod
        Public ReadOnly Property Plots As WaveformPlotCollection
        ''' <summary>
        ''' Stored but ignored in this stub; in the library, setting it lets new plots take their
        ''' colours from the graph's colour generator.
        ''' </summary>
        Public Property UseColorGenerator As Boolean
        Public ReadOnly Property XAxes As New XAxisCollection
        Public ReadOnly Property YAxes As New YAxisCollection

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub DataAppended()
            Invalidate()
            RaiseEvent PlotDataChanged(Me, New XYPlotDataChangedEventArgs)
        End Sub

        ' A round step giving about eight divisions over a span.
        Private Shared Function NiceStep(span As Double) As Double
            If span <= 0 Then Return 1
            Dim unit = Math.Pow(10, Math.Floor(Math.Log10(span / 8)))
            For Each factor In {1, 2, 5}
                If unit * factor >= span / 8 Then Return unit * factor
            Next
            Return unit * 10
        End Function

        ' The Y span shown: Range when Fixed, else the points plotted on the axis rounded out to whole steps.
        Private Function Shown(axis As YAxis) As Double()
            Dim low = Double.MaxValue, high = Double.MinValue
            If axis.Mode = AxisMode.AutoScaleLoose Then
                For Each plot In Plots
                    If plot.YAxis Is axis Then
                        For Each v In plot.Points
                            low = Math.Min(low, v)
                            high = Math.Max(high, v)
                        Next
                    End If
                Next
            End If
            If low > high Then Return {axis.Range.Minimum, axis.Range.Maximum}
            Dim stepSize = NiceStep(high - low)
            low = Math.Floor(low / stepSize) * stepSize
            high = Math.Max(Math.Ceiling(high / stepSize) * stepSize, low + stepSize)
            Return {low, high}
        End Function

        Private Shared Function Dashes(style As LineStyle) As DashStyle
            Return If(style = LineStyle.Dash, DashStyle.Dash, If(style = LineStyle.Dot, DashStyle.Dot, DashStyle.Solid))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            ' Only the first X axis and the first Y axis get scales and labels in this stub, while
            ' the library draws every axis in XAxes and YAxes.
            Dim yAxis = If(YAxes.Count > 0, YAxes(0), Nothing), xAxis = If(XAxes.Count > 0, XAxes(0), Nothing)
            Dim area = ClientRectangle
            area.Inflate(-4, -4)
            Dim labels = 0
            If yAxis IsNot Nothing Then labels = Math.Max(yAxis.MinimumWidth, TextRenderer.MeasureText("-0000 " & yAxis.Caption, Font).Width)
            Dim onRight = yAxis IsNot Nothing AndAlso yAxis.Position = YAxisPosition.RightBottom
            area = New Rectangle(area.X + If(onRight, 0, labels), area.Y, area.Width - labels, area.Height - If(xAxis IsNot Nothing AndAlso xAxis.Visible, Font.Height + 2, 0))
            If area.Width < 2 OrElse area.Height < 2 Then Return
            g.FillRectangle(Brushes.Black, area)
            Using ink As New SolidBrush(ForeColor), grid As New Pen(Color.DimGray), label As New StringFormat With {.LineAlignment = StringAlignment.Center}
                If xAxis IsNot Nothing AndAlso xAxis.Visible Then
                    grid.DashStyle = Dashes(xAxis.MajorDivisions.GridLineStyle)
                    label.Alignment = StringAlignment.Center
                    For i = 0 To 4
                        Dim x = CSng(area.X + area.Width * i / 4)
                        If xAxis.MajorDivisions.GridVisible Then g.DrawLine(grid, x, area.Top, x, area.Bottom)
                        g.DrawString((xAxis.Range.Minimum + (xAxis.Range.Maximum - xAxis.Range.Minimum) * i / 4).ToString("0.##"), Font, ink, x, area.Bottom + Font.Height \ 2 + 2, label)
                    Next
                End If
                If yAxis IsNot Nothing Then
                    Dim span = Shown(yAxis), stepSize = NiceStep(span(1) - span(0))
                    Dim edge = If(onRight, area.Right + 3, area.Left - 3)
                    grid.DashStyle = Dashes(yAxis.MajorDivisions.GridLineStyle)
                    label.Alignment = If(onRight, StringAlignment.Near, StringAlignment.Far)
                    For v = span(0) To span(1) + stepSize / 2 Step stepSize
                        Dim y = CSng(area.Bottom - (v - span(0)) / (span(1) - span(0)) * area.Height)
                        If yAxis.MajorDivisions.GridVisible Then g.DrawLine(grid, area.Left, y, area.Right, y)
                        g.DrawString(v.ToString("0.##"), Font, ink, edge, y, label)
                    Next
                    label.Alignment = If(onRight, StringAlignment.Far, StringAlignment.Near)
                    g.DrawString(yAxis.Caption, Font, ink, If(onRight, area.Right + labels + 3, area.Left - labels - 3), area.Y + area.Height \ 2, label)
                End If
            End Using
            g.SetClip(area)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each plot In Plots
                Dim plotY = plot.YAxis, plotX = plot.XAxis, count = plot.Points.Count
                If plotY Is Nothing OrElse count = 0 Then Continue For
                Dim span = Shown(plotY)
                Dim Y = Function(v As Double) CSng(area.Bottom - (v - span(0)) / (span(1) - span(0)) * area.Height)
                ' A fixed X axis shows as many points as its range spans, the latest at the right once full.
                Dim divisions = If(plotX IsNot Nothing AndAlso plotX.Mode = AxisMode.Fixed, plotX.Range.Maximum - plotX.Range.Minimum, count - 1)
                Dim points(count - 1) As PointF
                For i = 0 To count - 1
                    points(i) = New PointF(CSng(area.X + area.Width * i / Math.Max(divisions, 1)), Y(plot.Points(i)))
                Next
                If plot.FillMode = PlotFillMode.ToZeroLine Then
                    Dim zero = Y(Math.Min(Math.Max(0, span(0)), span(1)))
                    Using bar As New Pen(plot.LineToBaseColor, plot.LineToBaseWidth)
                        For Each point In points
                            g.DrawLine(bar, point.X, zero, point.X, point.Y)
                        Next
                    End Using
                End If
                If plot.LineStyle <> LineStyle.None AndAlso count > 1 Then
                    Using line As New Pen(plot.LineColor, plot.LineWidth) With {.DashStyle = Dashes(plot.LineStyle)}
                        g.DrawLines(line, points)
                    End Using
                End If
            Next
        End Sub
    End Class

    ' Holds the template lamp the designer sets.
    Public Class LedArray
        Inherits Control
        ''' <summary>
        ''' This stub never creates or paints lamps from the template, while the library's LedArray
        ''' shows a row or grid of Leds built from it.
        ''' </summary>
        Public ReadOnly Property ItemTemplate As New Led
    End Class

    ' Holds the render mode the designer sets.
    Public Class ToolStripPropertyEditor
        Inherits ToolStripControlHost

        Public Sub New()
            ' The host wraps an empty Control, so nothing can be edited in the tool strip, unlike
            ' the library's editor, which edits a property of the object it is given.
            MyBase.New(New Control)
        End Sub

        Public Property RenderMode As PropertyEditorRenderMode
    End Class
End Namespace
