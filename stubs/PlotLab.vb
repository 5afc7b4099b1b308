' Stand-in for Mitov PlotLab / BasicLab (with the Vcl and OpenWire.Proxy types their designer code sets),
' written from how ObbeLia uses them. Scope draws the last SizeLimit points added to each channel;
' Waterfall draws each row added as a line of colours by level, newest on top. The settings classes
' only hold their values.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Linq
Imports System.Runtime.InteropServices

Namespace Vcl
    Public Class VclBinaryData
        Private Sub New()
        End Sub
    End Class

    Public Class VclBrush
        Friend ReadOnly Color As Color
        Friend ReadOnly Style As Integer

        Public Sub New(color As Color, style As Integer)
            Me.Color = color
            Me.Style = style
        End Sub
    End Class

    Public Class VclFont
        Friend ReadOnly Color As Color
        ' Name, size (taken as pixels), style (1 bold, 2 italic, as FontStyle) and charset.
        Friend ReadOnly Font As System.Drawing.Font
        Friend ReadOnly Pitch As Integer
        Friend ReadOnly Flag As Boolean

        Public Sub New(color As Color, name As String, charset As Integer, pitch As Integer, flag As Boolean, size As Integer, style As Integer)
            Me.Color = color
            Font = New System.Drawing.Font(name, size, CType(style, FontStyle), GraphicsUnit.Pixel, CByte(charset))
            Me.Pitch = pitch
            Me.Flag = flag
        End Sub
    End Class

    Public Class VclPen
        Public Property Color As Color
        Public Property InternalData As VclBinaryData
    End Class
End Namespace

Namespace OpenWire.Proxy
    Public Class PinList
    End Class

    Public Class SinkPin
    End Class

    Public Class StatePin
    End Class
End Namespace

Namespace Mitov.BasicLab
    Public Class OptionalLabel
        Public Property Font As Vcl.VclFont
    End Class
End Namespace

Namespace Mitov.PlotLabBasic
    ' Only makes the program's "Imports Mitov.PlotLabBasic" resolve.
    Public Class ImportPlaceholder
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace Mitov.PlotLab
    Public Class AxisFormat
        Public Property Precision As Integer
    End Class

    Public Class AxisToolBar
        Public Property BorderColor As Color
        Public Property ButtonColor As Color
        Public Property Buttons As AxisToolBarButtons
        Public Property Cursor As Cursor
        Public Property DisabledColor As Color
        Public Property GlyphColor As Color
        Public Property MouseDownBorderColor As Color
        Public Property MouseDownButtonColor As Color
        Public Property MouseOverBorderColor As Color
        Public Property MouseOverButtonColor As Color
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisToolBarButtons
        Public Property Size As ToolBarButtonSize
        Public Property ZoomIn As DisplayToolBarButton
        Public Property ZoomOff As DisplayToolBarButton
        Public Property ZoomOneDir As DisplayToolBarButton
        Public Property ZoomOut As DisplayToolBarButton
    End Class

    Public Class AxisValue
        Public Property DataValue As Double
        Public Property Range As DisplayValueRange
        Public Property Tick As BasicAxisValue
        Public Property Value As Double
    End Class

    Public Class BasicAxisValue
        Public Property Value As Double
    End Class

    Public Class ChannelItemHighlighting
        Public Property Color As Color
    End Class

    Public Class ChannelMouseHitPoint
        Public Property Color As Color
        Public Property PointLabel As Mitov.BasicLab.OptionalLabel
    End Class

    Public Class DataChartHighlighting
        Public Property ChannelLinks As ChannelItemHighlighting
        Public Property Channels As ChannelItemHighlighting
        Public Property CursorLinks As DisplayItemHighlighting
        Public Property Cursors As DisplayItemHighlighting
        Public Property Ellipses As DisplayItemHighlighting
        Public Property Labels As DisplayItemHighlighting
        Public Property Markers As DisplayItemHighlighting
        Public Property MouseHitPoint As ChannelMouseHitPoint
        Public Property Zones As DisplayItemHighlighting
    End Class

    Public Class DisplayAxisCursorSettings
    End Class

    Public Class DisplayAxisZoom
        Public Property Range As DisplayValueRange
    End Class

    Public Class DisplayGridDirectionalLinesSettings
        Public Property Lines As DisplayGridLineSettings
        Public Property ZeroLine As DisplayGridLineSettings
    End Class

    Public Class DisplayGridLineSettings
        Public Property Pen As Vcl.VclPen
    End Class

    Public Class DisplayHighlighting
        Public Property CursorLinks As DisplayItemHighlighting
        Public Property Cursors As DisplayItemHighlighting
        Public Property Ellipses As DisplayItemHighlighting
        Public Property Labels As DisplayItemHighlighting
        Public Property Markers As DisplayItemHighlighting
        Public Property MouseHitPoint As ChannelMouseHitPoint
        Public Property Zones As DisplayItemHighlighting
    End Class

    Public Class DisplayItemHighlighting
        Public Property Color As Color
    End Class

    Public Class DisplayLabel
        Public Property Font As Vcl.VclFont
    End Class

    Public Class DisplayOptionalValue
        Public Property Enabled As Boolean
        Public Property Value As Double
    End Class

    Public Class DisplayTitle
        Public Property Background As DisplayViewBackground
        Public Property Font As Vcl.VclFont
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Text As String
        Public Property ViewSize As DisplayViewSize
        Public Property Visible As Boolean = True
    End Class

    Public Class DisplayTitleLabel
        Public Property Font As Vcl.VclFont
        Public Property Text As String
        Public Property Visible As Boolean = True
    End Class

    Public Class DisplayToolBar
        Public Property BorderColor As Color
        Public Property ButtonColor As Color
        Public Property Buttons As DisplayToolBarButtons
        Public Property Cursor As Cursor
        Public Property DisabledColor As Color
        Public Property GlyphColor As Color
        Public Property MouseDownBorderColor As Color
        Public Property MouseDownButtonColor As Color
        Public Property MouseOverBorderColor As Color
        Public Property MouseOverButtonColor As Color
        Public Property Position As ToolBarPosition
    End Class

    Public Class DisplayToolBarButton
        Public Property Image As DisplayToolBarButtonImage
        Public Property Visible As Boolean = True
    End Class

    Public Class DisplayToolBarButtonImage
    End Class

    Public Class DisplayToolBarButtons
        Public Property Copy As DisplayToolBarButton
        Public Property Hold As DisplayToolBarButton
        Public Property PanMode As DisplayToolBarButton
        Public Property Print As DisplayToolBarButton
        Public Property Run As DisplayToolBarButton
        Public Property Save As DisplayToolBarButton
        Public Property Setup As DisplayToolBarButton
        Public Property Size As ToolBarButtonSize
        Public Property XYZoomOn As DisplayToolBarButton
        Public Property ZoomIn As DisplayToolBarButton
        Public Property ZoomMode As DisplayToolBarButton
        Public Property ZoomNext As DisplayToolBarButton
        Public Property ZoomOff As DisplayToolBarButton
        Public Property ZoomOut As DisplayToolBarButton
        Public Property ZoomPrevious As DisplayToolBarButton
    End Class

    Public Class DisplayTrails
        Public Property Color As Color
        Public Property Font As Vcl.VclFont
        Public Property Width As UInteger
    End Class

    Public Class DisplayValueRange
        Public Property High As DisplayOptionalValue
        Public Property Low As DisplayOptionalValue
    End Class

    Public Class DisplayViewBackground
        Public Property Color As Color
    End Class

    Public Class DisplayViewSize
        Public Property Size As UInteger
    End Class

    Public Class DisplayZoom
        Public Property SelectionColor As Color
    End Class

    Public Class LegendGroup
        Public Property Caption As DisplayLabel
        Public Property Cursor As Cursor
    End Class

    Public Class LegendViewButtonSettings
        Public Property BorderColor As Color
        Public Property ButtonColor As Color
        Public Property Cursor As Cursor
        Public Property DisabledColor As Color
        Public Property GlyphColor As Color
        Public Property MouseDownBorderColor As Color
        Public Property MouseDownColor As Color
        Public Property MouseOverBorderColor As Color
        Public Property MouseOverColor As Color
    End Class

    Public Class LevelAxis
        Public Property Autoscale As Boolean
        Public Property Color As Color
        Public Property Font As Vcl.VclFont
        Public Property Max As Double
        Public Property Min As Double
        Public Property Precision As Integer
    End Class

    Public Class LevelDisplayLabel
        Public Property Font As Vcl.VclFont
        Public Property Text As String
    End Class

    Public Class MajorTicks
        Public Property StartFrom As TicksStart
        Public Property [Step] As Double
    End Class

    Public Class MaxAxisValue
        Public Property AutoScale As Boolean = True
        Public Property DataValue As Double
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Range As DisplayValueRange
        Public Property Tick As BasicAxisValue
        Public Property Value As Double
    End Class

    Public Class MinorTicks
    End Class

    Public Class ScopeAutoScaling
        Public Property MaxHistory As UInteger
        Public Property SpaceAbove As ScopeAutoScalingSpace
        Public Property SpaceBelow As ScopeAutoScalingSpace
    End Class

    Public Class ScopeAutoScalingSpace
        Public Property Space As UInteger
        Public Property Threshold As UInteger
    End Class

    Public Class ScopeChannel
        Public ReadOnly Property Data As New ScopeChannelData(Me)
        Public Property Color As Color
        Public Property MouseCursor As Cursor
        Public Property Name As String
        Public Property Points As ScopePoints
        Public Property SizeLimit As UInteger
        Public Property XAxisIndex As Integer
        Public Property YAxisIndex As Integer
    End Class

    Public Class ScopeChannelData
        Friend ReadOnly Points As New List(Of Double)
        Friend Owner As Scope
        Private ReadOnly channel As ScopeChannel

        Friend Sub New(channel As ScopeChannel)
            Me.channel = channel
        End Sub

        ' Keeps the last SizeLimit points: the channel's, or the scope's when the channel's is 0.
        Public Sub AddYPoint(y As Double)
            Points.Add(y)
            Dim limit = CInt(If(channel.SizeLimit > 0, channel.SizeLimit, Owner.SizeLimit))
            If limit > 0 AndAlso Points.Count > limit Then Points.RemoveRange(0, Points.Count - limit)
            Owner.Invalidate()
        End Sub
    End Class

    Public Class ScopeChannels
        Inherits System.Collections.ObjectModel.Collection(Of ScopeChannel)
        Private ReadOnly owner As Scope

        Friend Sub New(owner As Scope)
            Me.owner = owner
        End Sub

        Public Sub AddRange(items As ScopeChannel())
            For Each channel In items
                Add(channel)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ScopeChannel)
            item.Data.Owner = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ScopeDataView
        Public Property Background As DisplayViewBackground
        Public Property Border As DisplayGridLineSettings
    End Class

    Public Class ScopeLegendView
        Public Property Background As DisplayViewBackground
        Public Property Buttons As LegendViewButtonSettings
        Public Property ChannelLinks As LegendGroup
        Public Property Channels As LegendGroup
        Public Property CursorLinks As LegendGroup
        Public Property Cursors As LegendGroup
        Public Property Ellipses As LegendGroup
        Public Property Font As Vcl.VclFont
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Labels As LegendGroup
        Public Property MarkerGroups As LegendGroup
        Public Property ViewSize As DisplayViewSize
        Public Property Visible As Boolean = True
        Public Property Zones As LegendGroup
    End Class

    Public Class ScopeMaxSample
        Public Property Value As UInteger
    End Class

    Public Class ScopePoints
        Public Property Brush As Vcl.VclBrush
        Public Property Pen As Vcl.VclPen
        Public Property Size As UInteger
    End Class

    Public Class ScopeXAxis
        Public Property AxisLabel As DisplayTitleLabel
        Public Property Background As DisplayViewBackground
        Public Property Button As ViewButtonSettings
        Public Property Color As Color
        Public Property CursorSettings As DisplayAxisCursorSettings
        Public Property DataView As DisplayGridDirectionalLinesSettings
        Public Property Font As Vcl.VclFont
        Public Property Format As AxisFormat
        Public Property InternalData As Vcl.VclBinaryData
        Public Property MajorTicks As MajorTicks
        Public Property Max As MaxAxisValue
        Public Property MaxSample As ScopeMaxSample
        Public Property Min As AxisValue
        Public Property MinorTicks As MinorTicks
        Public Property ToolBar As AxisToolBar
        Public Property TrackColor As Color
        Public Property UnitScale As ScopeXAxisUnitScale
        Public Property ViewSize As DisplayViewSize
        Public Property ZoomPin As OpenWire.Proxy.StatePin
        Public Property Zooming As DisplayAxisZoom
    End Class

    Public Class ScopeXAxisUnitScale
    End Class

    Public Class ScopeYAxis
        Public Property AutoScaling As ScopeAutoScaling
        Public Property AxisLabel As DisplayTitleLabel
        Public Property Background As DisplayViewBackground
        Public Property Button As ViewButtonSettings
        Public Property Color As Color
        Public Property CursorSettings As DisplayAxisCursorSettings
        Public Property DataView As DisplayGridDirectionalLinesSettings
        Public Property Font As Vcl.VclFont
        Public Property Format As AxisFormat
        Public Property InternalData As Vcl.VclBinaryData
        Public Property MajorTicks As MajorTicks
        Public Property Max As MaxAxisValue
        Public Property Min As AxisValue
        Public Property MinorTicks As MinorTicks
        Public Property ToolBar As AxisToolBar
        Public Property TrackColor As Color
        Public Property ViewSize As DisplayViewSize
        Public Property ZoomPin As OpenWire.Proxy.StatePin
        Public Property Zooming As DisplayAxisZoom
    End Class

    Public Class TicksStart
        Public Property StartFrom As Double
    End Class

    Public Class ToolBarButtonSize
    End Class

    Public Class ToolBarPosition
        Public Property CX As Integer
        Public Property CY As Integer
        Public Property InternalData As Vcl.VclBinaryData
    End Class

    Public Class ViewButtonSettings
        Public Property Cursor As Cursor
        Public Property MouseDownBorderColor As Color
        Public Property MouseDownColor As Color
        Public Property MouseOverBorderColor As Color
        Public Property MouseOverColor As Color
    End Class

    Public Class WaterfallData
        ' Rows of colours, newest first.
        Friend ReadOnly Rows As New List(Of Integer())
        Private ReadOnly owner As Waterfall

        Friend Sub New(owner As Waterfall)
            Me.owner = owner
        End Sub

        ' Keeps no more rows than the control is high (one pixel a row).
        Public Sub AddData(data As Double())
            Rows.Insert(0, data.Select(Function(level) owner.LevelColor(level)).ToArray())
            If Rows.Count > owner.Height Then Rows.RemoveRange(owner.Height, Rows.Count - owner.Height)
            owner.Invalidate()
        End Sub
    End Class

    Public Class WaterfallDataView
    End Class

    Public Class WaterfallDisplayLevelView
        Public Property Axis As LevelAxis
        Public Property Background As DisplayViewBackground
        Public Property Button As ViewButtonSettings
        Public Property InternalData As Vcl.VclBinaryData
        Public Property LevelLabel As LevelDisplayLabel
        Public Property MajorTicks As MajorTicks
        Public Property MinorTicks As MinorTicks
        Public Property TrackColor As Color
        Public Property ViewSize As DisplayViewSize
    End Class

    Public Class WaterfallLegendView
        Public Property Background As DisplayViewBackground
        Public Property Buttons As LegendViewButtonSettings
        Public Property CursorLinks As LegendGroup
        Public Property Cursors As LegendGroup
        Public Property Ellipses As LegendGroup
        Public Property Font As Vcl.VclFont
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Labels As LegendGroup
        Public Property MarkerGroups As LegendGroup
        Public Property ViewSize As DisplayViewSize
        Public Property Zones As LegendGroup
    End Class

    Public Class WaterfallXAxis
        Public Property AxisLabel As DisplayTitleLabel
        Public Property Background As DisplayViewBackground
        Public Property Button As ViewButtonSettings
        Public Property Color As Color
        Public Property Font As Vcl.VclFont
        Public Property Format As AxisFormat
        Public Property InternalData As Vcl.VclBinaryData
        Public Property MajorTicks As MajorTicks
        Public Property Max As MaxAxisValue
        Public Property Min As AxisValue
        Public Property MinorTicks As MinorTicks
        Public Property ToolBar As AxisToolBar
        Public Property TrackColor As Color
        Public Property ViewSize As DisplayViewSize
        Public Property ZoomPin As OpenWire.Proxy.StatePin
        Public Property Zooming As DisplayAxisZoom
    End Class

    Public Class WaterfallYAxis
        Public Property AxisLabel As DisplayTitleLabel
        Public Property Background As DisplayViewBackground
        Public Property Button As ViewButtonSettings
        Public Property Color As Color
        Public Property Font As Vcl.VclFont
        Public Property Format As AxisFormat
        Public Property InternalData As Vcl.VclBinaryData
        Public Property MajorTicks As MajorTicks
        Public Property Max As MaxAxisValue
        Public Property Min As AxisValue
        Public Property MinorTicks As MinorTicks
        Public Property ToolBar As AxisToolBar
        Public Property TrackColor As Color
        Public Property ViewSize As DisplayViewSize
        Public Property ZoomPin As OpenWire.Proxy.StatePin
        Public Property Zooming As DisplayAxisZoom
    End Class

    ' Drawing shared by Scope and Waterfall.
    Friend Module Painting
        ' Fills the control, draws the title band and returns the area under it.
        Friend Function DrawTitle(g As Graphics, control As Control, title As DisplayTitle) As Rectangle
            g.Clear(control.BackColor)
            Dim area = control.ClientRectangle
            If Not title.Visible Then Return area
            Dim band As New Rectangle(area.X, area.Y, area.Width, CInt(g.MeasureString(title.Text, title.Font.Font).Height) + 8)
            Using back As New SolidBrush(title.Background.Color), fore As New SolidBrush(title.Font.Color), format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.FillRectangle(back, band)
                g.DrawString(title.Text, title.Font.Font, fore, band, format)
            End Using
            Return Rectangle.FromLTRB(area.Left, band.Bottom, area.Right, area.Bottom)
        End Function

        ' Labels the left (vertical) or bottom side of plot from low to high every stepSize (doubled
        ' until at most 12 labels fit), draws grid lines across it, and the axis label beside them.
        Friend Sub DrawAxis(g As Graphics, plot As Rectangle, vertical As Boolean, low As Double, high As Double, stepSize As Double, precision As Integer, font As Vcl.VclFont, grid As Color, label As String, labelFont As Vcl.VclFont)
            If high <= low OrElse stepSize <= 0 Then Return
            Do While (high - low) / stepSize > 12
                stepSize *= 2
            Loop
            Using gridPen As New Pen(grid), brush As New SolidBrush(font.Color)
                Dim value = Math.Ceiling(low / stepSize) * stepSize + 0.0
                Do While value <= high + stepSize / 1000
                    Dim text = Math.Round(value, precision).ToString()
                    Dim size = g.MeasureString(text, font.Font)
                    If vertical Then
                        Dim y = plot.Bottom - CSng((value - low) / (high - low) * plot.Height)
                        g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                        g.DrawString(text, font.Font, brush, plot.Left - size.Width - 3, y - size.Height / 2)
                    Else
                        Dim x = plot.Left + CSng((value - low) / (high - low) * plot.Width)
                        g.DrawLine(gridPen, x, plot.Top, x, plot.Bottom)
                        g.DrawString(text, font.Font, brush, x - size.Width / 2, plot.Bottom + 3)
                    End If
                    value += stepSize
                Loop
            End Using
            If label = "" Then Return
            Using brush As New SolidBrush(labelFont.Color), format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                If vertical Then
                    g.TranslateTransform(plot.Left - 50, plot.Top + plot.Height \ 2)
                    g.RotateTransform(-90)
                    g.DrawString(label, labelFont.Font, brush, 0, 0, format)
                    g.ResetTransform()
                Else
                    g.DrawString(label, labelFont.Font, brush, plot.Left + plot.Width \ 2, plot.Bottom + 28, format)
                End If
            End Using
        End Sub
    End Module

    Public Class Scope
        Inherits Control
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            Channels = New ScopeChannels(Me)
        End Sub

        ''' <summary>
        ''' Legend, ToolBar, Zooming, Trails and Highlighting only hold what the designer code sets,
        ''' and OnPaint draws none of them; the PlotLab Scope shows its legend and its toolbar of
        ''' zoom and other buttons around the plot.
        ''' </summary>
        Public ReadOnly Property Channels As ScopeChannels
        Public Property DataView As ScopeDataView
        Public Property Highlighting As DataChartHighlighting
        Public Property InputPins As OpenWire.Proxy.PinList
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Legend As ScopeLegendView
        Public Property RefreshInterval As UInteger
        Public Property SizeLimit As UInteger
        Public Property Title As DisplayTitle
        Public Property ToolBar As DisplayToolBar
        Public Property Trails As DisplayTrails
        Public Property XAxis As ScopeXAxis
        Public Property XInputPins As OpenWire.Proxy.PinList
        Public Property YAxis As ScopeYAxis
        Public Property Zooming As DisplayZoom

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Sample i of a channel sits at XAxis.Min + i. The Y axis spans Min..Max, or with Max.AutoScale
        ' the points with AutoScaling's space (percent of their spread) above and below, in whole ticks.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim area = DrawTitle(g, Me, Title)
            Dim plot = Rectangle.FromLTRB(area.Left + 70, area.Top + 10, area.Right - 20, area.Bottom - 45)
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            Dim all = Channels.SelectMany(Function(channel) channel.Data.Points).ToList()
            Dim low = YAxis.Min.Value, high = YAxis.Max.Value, tick = YAxis.MajorTicks.Step
            If YAxis.Max.AutoScale AndAlso all.Count > 0 Then
                Dim spread = Math.Max(all.Max() - all.Min(), tick)
                low = Math.Floor((all.Min() - spread * YAxis.AutoScaling.SpaceBelow.Space / 100) / tick) * tick
                high = Math.Ceiling((all.Max() + spread * YAxis.AutoScaling.SpaceAbove.Space / 100) / tick) * tick
            End If
            Dim left = XAxis.Min.Value
            Dim right = If(XAxis.Max.AutoScale, left + Math.Max(Channels.Max(Function(channel) channel.Data.Points.Count) - 1, 1), XAxis.Max.Value)
            Using back As New SolidBrush(DataView.Background.Color)
                g.FillRectangle(back, plot)
            End Using
            DrawAxis(g, plot, True, low, high, tick, YAxis.Format.Precision, YAxis.Font, YAxis.DataView.Lines.Pen.Color, If(YAxis.AxisLabel.Visible, YAxis.AxisLabel.Text, ""), YAxis.AxisLabel.Font)
            DrawAxis(g, plot, False, left, right, XAxis.MajorTicks.Step, XAxis.Format.Precision, XAxis.Font, XAxis.DataView.Lines.Pen.Color, If(XAxis.AxisLabel.Visible, XAxis.AxisLabel.Text, ""), XAxis.AxisLabel.Font)
            g.SetClip(plot)
            For Each channel In Channels
                If channel.Data.Points.Count > 1 Then
                    Using pen As New Pen(channel.Color, 2)
                        g.DrawLines(pen, channel.Data.Points.Select(Function(y, i) New PointF(plot.Left + CSng(i / (right - left) * plot.Width), plot.Bottom - CSng((y - low) / (high - low) * plot.Height))).ToArray())
                    End Using
                End If
            Next
            g.ResetClip()
            Using border As New Pen(DataView.Border.Pen.Color)
                g.DrawRectangle(border, plot)
            End Using
        End Sub
    End Class

    Public Class Waterfall
        Inherits Control
        Implements ISupportInitialize

        ' Colours from the bottom to the top of the level axis.
        Private Shared ReadOnly Ramp As Color() = {Color.Blue, Color.Lime, Color.Yellow, Color.Red}

        Public Sub New(container As IContainer)
            container.Add(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            Data = New WaterfallData(Me)
        End Sub

        ''' <summary>
        ''' As with Scope, Legend, ToolBar and Zooming are stored here but never drawn or acted on,
        ''' while the PlotLab Waterfall shows its legend and toolbar.
        ''' </summary>
        Public ReadOnly Property Data As WaterfallData
        Public Property DataView As WaterfallDataView
        Public Property Highlighting As DisplayHighlighting
        Public Property InputPin As OpenWire.Proxy.SinkPin
        Public Property InternalData As Vcl.VclBinaryData
        Public Property Legend As WaterfallLegendView
        Public Property Levels As WaterfallDisplayLevelView
        Public Property RefreshInterval As UInteger
        Public Property Title As DisplayTitle
        Public Property ToolBar As DisplayToolBar
        Public Property Trails As DisplayTrails
        Public Property XAxis As WaterfallXAxis
        Public Property YAxis As WaterfallYAxis
        Public Property Zooming As DisplayZoom

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The colour (as ARGB) of a level on the ramp over Levels.Axis Min..Max.
        Friend Function LevelColor(level As Double) As Integer
            Dim position = Math.Max(0, Math.Min(1, (level - Levels.Axis.Min) / (Levels.Axis.Max - Levels.Axis.Min))) * 3
            Dim index = Math.Min(CInt(Math.Floor(position)), 2)
            Dim fraction = position - index
            Dim mix = Function(a As Integer, b As Integer) CInt(a + (b - a) * fraction)
            Dim low = Ramp(index), high = Ramp(index + 1)
            Return Color.FromArgb(mix(low.R, high.R), mix(low.G, high.G), mix(low.B, high.B)).ToArgb()
        End Function

        ' Rows one pixel high from the top, each stretched across the plot; the level scale on the right.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim area = DrawTitle(g, Me, Title)
            Dim bar = Rectangle.FromLTRB(area.Right - 35, area.Top + 10, area.Right - 20, area.Bottom - 45)
            Dim plot = Rectangle.FromLTRB(area.Left + 20, bar.Top, bar.Left - 75, bar.Bottom)
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            Dim rows = Data.Rows
            Dim count = Math.Min(rows.Count, plot.Height)
            If count > 0 Then
                Using image As New Bitmap(rows(0).Length, count, PixelFormat.Format32bppArgb)
                    Dim bits = image.LockBits(New Rectangle(0, 0, image.Width, count), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
                    For row = 0 To count - 1
                        Marshal.Copy(rows(row), 0, bits.Scan0 + row * bits.Stride, Math.Min(rows(row).Length, image.Width))
                    Next
                    image.UnlockBits(bits)
                    g.InterpolationMode = InterpolationMode.NearestNeighbor
                    g.PixelOffsetMode = PixelOffsetMode.Half
                    g.DrawImage(image, New Rectangle(plot.Left, plot.Top, plot.Width, count))
                    g.PixelOffsetMode = PixelOffsetMode.Default
                End Using
            End If
            Using scale As New LinearGradientBrush(bar, Color.Red, Color.Blue, LinearGradientMode.Vertical)
                scale.InterpolationColors = New ColorBlend With {.Colors = Ramp.Reverse().ToArray(), .Positions = {0F, 1 / 3F, 2 / 3F, 1F}}
                g.FillRectangle(scale, bar)
            End Using
            DrawAxis(g, bar, True, Levels.Axis.Min, Levels.Axis.Max, Levels.MajorTicks.Step, Levels.Axis.Precision, Levels.Axis.Font, Color.Empty, Levels.LevelLabel.Text, Levels.LevelLabel.Font)
            Dim left = XAxis.Min.Value
            Dim right = If(XAxis.Max.AutoScale AndAlso rows.Count > 0, left + rows(0).Length - 1, XAxis.Max.Value)
            DrawAxis(g, plot, False, left, right, XAxis.MajorTicks.Step, XAxis.Format.Precision, XAxis.Font, Color.Empty, If(XAxis.AxisLabel.Visible, XAxis.AxisLabel.Text, ""), XAxis.AxisLabel.Font)
            g.DrawRectangle(Pens.Gray, plot)
        End Sub
    End Class
End Namespace
