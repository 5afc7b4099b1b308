Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ScopeChannel1 As Mitov.PlotLab.ScopeChannel = New Mitov.PlotLab.ScopeChannel
        Dim ScopePoints1 As Mitov.PlotLab.ScopePoints = New Mitov.PlotLab.ScopePoints
        Dim VclPen1 As Vcl.VclPen = New Vcl.VclPen
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim ScopeDataView1 As Mitov.PlotLab.ScopeDataView = New Mitov.PlotLab.ScopeDataView
        Dim DisplayViewBackground1 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim DisplayGridLineSettings1 As Mitov.PlotLab.DisplayGridLineSettings = New Mitov.PlotLab.DisplayGridLineSettings
        Dim VclPen2 As Vcl.VclPen = New Vcl.VclPen
        Dim DataChartHighlighting1 As Mitov.PlotLab.DataChartHighlighting = New Mitov.PlotLab.DataChartHighlighting
        Dim ChannelItemHighlighting1 As Mitov.PlotLab.ChannelItemHighlighting = New Mitov.PlotLab.ChannelItemHighlighting
        Dim ChannelItemHighlighting2 As Mitov.PlotLab.ChannelItemHighlighting = New Mitov.PlotLab.ChannelItemHighlighting
        Dim DisplayItemHighlighting1 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting2 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting3 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting4 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting5 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim ChannelMouseHitPoint1 As Mitov.PlotLab.ChannelMouseHitPoint = New Mitov.PlotLab.ChannelMouseHitPoint
        Dim OptionalLabel1 As Mitov.BasicLab.OptionalLabel = New Mitov.BasicLab.OptionalLabel
        Dim DisplayItemHighlighting6 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim PinList1 As OpenWire.Proxy.PinList = New OpenWire.Proxy.PinList
        Dim ScopeLegendView1 As Mitov.PlotLab.ScopeLegendView = New Mitov.PlotLab.ScopeLegendView
        Dim DisplayViewBackground2 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim LegendViewButtonSettings1 As Mitov.PlotLab.LegendViewButtonSettings = New Mitov.PlotLab.LegendViewButtonSettings
        Dim LegendGroup1 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel1 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup2 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel2 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup3 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel3 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup4 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel4 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup5 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel5 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup6 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel6 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup7 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel7 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim DisplayViewSize1 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim LegendGroup8 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel8 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim DisplayTitle1 As Mitov.PlotLab.DisplayTitle = New Mitov.PlotLab.DisplayTitle
        Dim DisplayViewBackground3 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim DisplayViewSize2 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayToolBar1 As Mitov.PlotLab.DisplayToolBar = New Mitov.PlotLab.DisplayToolBar
        Dim DisplayToolBarButtons1 As Mitov.PlotLab.DisplayToolBarButtons = New Mitov.PlotLab.DisplayToolBarButtons
        Dim DisplayToolBarButton1 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage1 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton2 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage2 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton3 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage3 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton4 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage4 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton5 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage5 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton6 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage6 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton7 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage7 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim ToolBarButtonSize1 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton8 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage8 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton9 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage9 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton10 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage10 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton11 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage11 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton12 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage12 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton13 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage13 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton14 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage14 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim ToolBarPosition1 As Mitov.PlotLab.ToolBarPosition = New Mitov.PlotLab.ToolBarPosition
        Dim DisplayTrails1 As Mitov.PlotLab.DisplayTrails = New Mitov.PlotLab.DisplayTrails
        Dim ScopeXAxis1 As Mitov.PlotLab.ScopeXAxis = New Mitov.PlotLab.ScopeXAxis
        Dim DisplayTitleLabel1 As Mitov.PlotLab.DisplayTitleLabel = New Mitov.PlotLab.DisplayTitleLabel
        Dim DisplayViewBackground4 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim ViewButtonSettings1 As Mitov.PlotLab.ViewButtonSettings = New Mitov.PlotLab.ViewButtonSettings
        Dim DisplayAxisCursorSettings1 As Mitov.PlotLab.DisplayAxisCursorSettings = New Mitov.PlotLab.DisplayAxisCursorSettings
        Dim DisplayGridDirectionalLinesSettings1 As Mitov.PlotLab.DisplayGridDirectionalLinesSettings = New Mitov.PlotLab.DisplayGridDirectionalLinesSettings
        Dim DisplayGridLineSettings2 As Mitov.PlotLab.DisplayGridLineSettings = New Mitov.PlotLab.DisplayGridLineSettings
        Dim VclPen3 As Vcl.VclPen = New Vcl.VclPen
        Dim DisplayGridLineSettings3 As Mitov.PlotLab.DisplayGridLineSettings = New Mitov.PlotLab.DisplayGridLineSettings
        Dim VclPen4 As Vcl.VclPen = New Vcl.VclPen
        Dim AxisFormat1 As Mitov.PlotLab.AxisFormat = New Mitov.PlotLab.AxisFormat
        Dim MajorTicks1 As Mitov.PlotLab.MajorTicks = New Mitov.PlotLab.MajorTicks
        Dim TicksStart1 As Mitov.PlotLab.TicksStart = New Mitov.PlotLab.TicksStart
        Dim MaxAxisValue1 As Mitov.PlotLab.MaxAxisValue = New Mitov.PlotLab.MaxAxisValue
        Dim DisplayValueRange1 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue1 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue2 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue1 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim ScopeMaxSample1 As Mitov.PlotLab.ScopeMaxSample = New Mitov.PlotLab.ScopeMaxSample
        Dim AxisValue1 As Mitov.PlotLab.AxisValue = New Mitov.PlotLab.AxisValue
        Dim DisplayValueRange2 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue3 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue4 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue2 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim MinorTicks1 As Mitov.PlotLab.MinorTicks = New Mitov.PlotLab.MinorTicks
        Dim AxisToolBar1 As Mitov.PlotLab.AxisToolBar = New Mitov.PlotLab.AxisToolBar
        Dim AxisToolBarButtons1 As Mitov.PlotLab.AxisToolBarButtons = New Mitov.PlotLab.AxisToolBarButtons
        Dim ToolBarButtonSize2 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton15 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage15 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton16 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage16 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton17 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage17 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton18 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage18 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim ScopeXAxisUnitScale1 As Mitov.PlotLab.ScopeXAxisUnitScale = New Mitov.PlotLab.ScopeXAxisUnitScale
        Dim DisplayViewSize3 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayAxisZoom1 As Mitov.PlotLab.DisplayAxisZoom = New Mitov.PlotLab.DisplayAxisZoom
        Dim DisplayValueRange3 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue5 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue6 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim StatePin1 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim PinList2 As OpenWire.Proxy.PinList = New OpenWire.Proxy.PinList
        Dim ScopeYAxis1 As Mitov.PlotLab.ScopeYAxis = New Mitov.PlotLab.ScopeYAxis
        Dim ScopeAutoScaling1 As Mitov.PlotLab.ScopeAutoScaling = New Mitov.PlotLab.ScopeAutoScaling
        Dim ScopeAutoScalingSpace1 As Mitov.PlotLab.ScopeAutoScalingSpace = New Mitov.PlotLab.ScopeAutoScalingSpace
        Dim ScopeAutoScalingSpace2 As Mitov.PlotLab.ScopeAutoScalingSpace = New Mitov.PlotLab.ScopeAutoScalingSpace
        Dim DisplayTitleLabel2 As Mitov.PlotLab.DisplayTitleLabel = New Mitov.PlotLab.DisplayTitleLabel
        Dim DisplayViewBackground5 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim ViewButtonSettings2 As Mitov.PlotLab.ViewButtonSettings = New Mitov.PlotLab.ViewButtonSettings
        Dim DisplayAxisCursorSettings2 As Mitov.PlotLab.DisplayAxisCursorSettings = New Mitov.PlotLab.DisplayAxisCursorSettings
        Dim DisplayGridDirectionalLinesSettings2 As Mitov.PlotLab.DisplayGridDirectionalLinesSettings = New Mitov.PlotLab.DisplayGridDirectionalLinesSettings
        Dim DisplayGridLineSettings4 As Mitov.PlotLab.DisplayGridLineSettings = New Mitov.PlotLab.DisplayGridLineSettings
        Dim VclPen5 As Vcl.VclPen = New Vcl.VclPen
        Dim DisplayGridLineSettings5 As Mitov.PlotLab.DisplayGridLineSettings = New Mitov.PlotLab.DisplayGridLineSettings
        Dim VclPen6 As Vcl.VclPen = New Vcl.VclPen
        Dim AxisFormat2 As Mitov.PlotLab.AxisFormat = New Mitov.PlotLab.AxisFormat
        Dim MajorTicks2 As Mitov.PlotLab.MajorTicks = New Mitov.PlotLab.MajorTicks
        Dim TicksStart2 As Mitov.PlotLab.TicksStart = New Mitov.PlotLab.TicksStart
        Dim MaxAxisValue2 As Mitov.PlotLab.MaxAxisValue = New Mitov.PlotLab.MaxAxisValue
        Dim DisplayValueRange4 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue7 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue8 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue3 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim AxisValue2 As Mitov.PlotLab.AxisValue = New Mitov.PlotLab.AxisValue
        Dim DisplayValueRange5 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue9 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue10 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue4 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim MinorTicks2 As Mitov.PlotLab.MinorTicks = New Mitov.PlotLab.MinorTicks
        Dim AxisToolBar2 As Mitov.PlotLab.AxisToolBar = New Mitov.PlotLab.AxisToolBar
        Dim AxisToolBarButtons2 As Mitov.PlotLab.AxisToolBarButtons = New Mitov.PlotLab.AxisToolBarButtons
        Dim ToolBarButtonSize3 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton19 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage19 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton20 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage20 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton21 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage21 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton22 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage22 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayViewSize4 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayAxisZoom2 As Mitov.PlotLab.DisplayAxisZoom = New Mitov.PlotLab.DisplayAxisZoom
        Dim DisplayValueRange6 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue11 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue12 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim StatePin2 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim DisplayZoom1 As Mitov.PlotLab.DisplayZoom = New Mitov.PlotLab.DisplayZoom
        Dim WaterfallDataView1 As Mitov.PlotLab.WaterfallDataView = New Mitov.PlotLab.WaterfallDataView
        Dim DisplayHighlighting1 As Mitov.PlotLab.DisplayHighlighting = New Mitov.PlotLab.DisplayHighlighting
        Dim DisplayItemHighlighting7 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting8 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting9 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting10 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim DisplayItemHighlighting11 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim ChannelMouseHitPoint2 As Mitov.PlotLab.ChannelMouseHitPoint = New Mitov.PlotLab.ChannelMouseHitPoint
        Dim OptionalLabel2 As Mitov.BasicLab.OptionalLabel = New Mitov.BasicLab.OptionalLabel
        Dim DisplayItemHighlighting12 As Mitov.PlotLab.DisplayItemHighlighting = New Mitov.PlotLab.DisplayItemHighlighting
        Dim SinkPin1 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim WaterfallLegendView1 As Mitov.PlotLab.WaterfallLegendView = New Mitov.PlotLab.WaterfallLegendView
        Dim DisplayViewBackground6 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim LegendViewButtonSettings2 As Mitov.PlotLab.LegendViewButtonSettings = New Mitov.PlotLab.LegendViewButtonSettings
        Dim LegendGroup9 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel9 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup10 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel10 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup11 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel11 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup12 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel12 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim LegendGroup13 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel13 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim DisplayViewSize5 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim LegendGroup14 As Mitov.PlotLab.LegendGroup = New Mitov.PlotLab.LegendGroup
        Dim DisplayLabel14 As Mitov.PlotLab.DisplayLabel = New Mitov.PlotLab.DisplayLabel
        Dim WaterfallDisplayLevelView1 As Mitov.PlotLab.WaterfallDisplayLevelView = New Mitov.PlotLab.WaterfallDisplayLevelView
        Dim LevelAxis1 As Mitov.PlotLab.LevelAxis = New Mitov.PlotLab.LevelAxis
        Dim DisplayViewBackground7 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim ViewButtonSettings3 As Mitov.PlotLab.ViewButtonSettings = New Mitov.PlotLab.ViewButtonSettings
        Dim LevelDisplayLabel1 As Mitov.PlotLab.LevelDisplayLabel = New Mitov.PlotLab.LevelDisplayLabel
        Dim MajorTicks3 As Mitov.PlotLab.MajorTicks = New Mitov.PlotLab.MajorTicks
        Dim TicksStart3 As Mitov.PlotLab.TicksStart = New Mitov.PlotLab.TicksStart
        Dim MinorTicks3 As Mitov.PlotLab.MinorTicks = New Mitov.PlotLab.MinorTicks
        Dim DisplayViewSize6 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayTitle2 As Mitov.PlotLab.DisplayTitle = New Mitov.PlotLab.DisplayTitle
        Dim DisplayViewBackground8 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim DisplayViewSize7 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayToolBar2 As Mitov.PlotLab.DisplayToolBar = New Mitov.PlotLab.DisplayToolBar
        Dim DisplayToolBarButtons2 As Mitov.PlotLab.DisplayToolBarButtons = New Mitov.PlotLab.DisplayToolBarButtons
        Dim DisplayToolBarButton23 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage23 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton24 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage24 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton25 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage25 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton26 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage26 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton27 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage27 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton28 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage28 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton29 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage29 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim ToolBarButtonSize4 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton30 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage30 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton31 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage31 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton32 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage32 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton33 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage33 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton34 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage34 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton35 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage35 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton36 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage36 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim ToolBarPosition2 As Mitov.PlotLab.ToolBarPosition = New Mitov.PlotLab.ToolBarPosition
        Dim DisplayTrails2 As Mitov.PlotLab.DisplayTrails = New Mitov.PlotLab.DisplayTrails
        Dim WaterfallXAxis1 As Mitov.PlotLab.WaterfallXAxis = New Mitov.PlotLab.WaterfallXAxis
        Dim DisplayTitleLabel3 As Mitov.PlotLab.DisplayTitleLabel = New Mitov.PlotLab.DisplayTitleLabel
        Dim DisplayViewBackground9 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim ViewButtonSettings4 As Mitov.PlotLab.ViewButtonSettings = New Mitov.PlotLab.ViewButtonSettings
        Dim AxisFormat3 As Mitov.PlotLab.AxisFormat = New Mitov.PlotLab.AxisFormat
        Dim MajorTicks4 As Mitov.PlotLab.MajorTicks = New Mitov.PlotLab.MajorTicks
        Dim TicksStart4 As Mitov.PlotLab.TicksStart = New Mitov.PlotLab.TicksStart
        Dim MaxAxisValue3 As Mitov.PlotLab.MaxAxisValue = New Mitov.PlotLab.MaxAxisValue
        Dim DisplayValueRange7 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue13 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue14 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue5 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim AxisValue3 As Mitov.PlotLab.AxisValue = New Mitov.PlotLab.AxisValue
        Dim DisplayValueRange8 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue15 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue16 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue6 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim MinorTicks4 As Mitov.PlotLab.MinorTicks = New Mitov.PlotLab.MinorTicks
        Dim AxisToolBar3 As Mitov.PlotLab.AxisToolBar = New Mitov.PlotLab.AxisToolBar
        Dim AxisToolBarButtons3 As Mitov.PlotLab.AxisToolBarButtons = New Mitov.PlotLab.AxisToolBarButtons
        Dim ToolBarButtonSize5 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton37 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage37 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton38 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage38 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton39 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage39 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton40 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage40 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayViewSize8 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayAxisZoom3 As Mitov.PlotLab.DisplayAxisZoom = New Mitov.PlotLab.DisplayAxisZoom
        Dim DisplayValueRange9 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue17 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue18 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim StatePin3 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim WaterfallYAxis1 As Mitov.PlotLab.WaterfallYAxis = New Mitov.PlotLab.WaterfallYAxis
        Dim DisplayTitleLabel4 As Mitov.PlotLab.DisplayTitleLabel = New Mitov.PlotLab.DisplayTitleLabel
        Dim DisplayViewBackground10 As Mitov.PlotLab.DisplayViewBackground = New Mitov.PlotLab.DisplayViewBackground
        Dim ViewButtonSettings5 As Mitov.PlotLab.ViewButtonSettings = New Mitov.PlotLab.ViewButtonSettings
        Dim AxisFormat4 As Mitov.PlotLab.AxisFormat = New Mitov.PlotLab.AxisFormat
        Dim MajorTicks5 As Mitov.PlotLab.MajorTicks = New Mitov.PlotLab.MajorTicks
        Dim TicksStart5 As Mitov.PlotLab.TicksStart = New Mitov.PlotLab.TicksStart
        Dim MaxAxisValue4 As Mitov.PlotLab.MaxAxisValue = New Mitov.PlotLab.MaxAxisValue
        Dim DisplayValueRange10 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue19 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue20 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue7 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim AxisValue4 As Mitov.PlotLab.AxisValue = New Mitov.PlotLab.AxisValue
        Dim DisplayValueRange11 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue21 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue22 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim BasicAxisValue8 As Mitov.PlotLab.BasicAxisValue = New Mitov.PlotLab.BasicAxisValue
        Dim MinorTicks5 As Mitov.PlotLab.MinorTicks = New Mitov.PlotLab.MinorTicks
        Dim AxisToolBar4 As Mitov.PlotLab.AxisToolBar = New Mitov.PlotLab.AxisToolBar
        Dim AxisToolBarButtons4 As Mitov.PlotLab.AxisToolBarButtons = New Mitov.PlotLab.AxisToolBarButtons
        Dim ToolBarButtonSize6 As Mitov.PlotLab.ToolBarButtonSize = New Mitov.PlotLab.ToolBarButtonSize
        Dim DisplayToolBarButton41 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage41 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton42 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage42 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton43 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage43 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayToolBarButton44 As Mitov.PlotLab.DisplayToolBarButton = New Mitov.PlotLab.DisplayToolBarButton
        Dim DisplayToolBarButtonImage44 As Mitov.PlotLab.DisplayToolBarButtonImage = New Mitov.PlotLab.DisplayToolBarButtonImage
        Dim DisplayViewSize9 As Mitov.PlotLab.DisplayViewSize = New Mitov.PlotLab.DisplayViewSize
        Dim DisplayAxisZoom4 As Mitov.PlotLab.DisplayAxisZoom = New Mitov.PlotLab.DisplayAxisZoom
        Dim DisplayValueRange12 As Mitov.PlotLab.DisplayValueRange = New Mitov.PlotLab.DisplayValueRange
        Dim DisplayOptionalValue23 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim DisplayOptionalValue24 As Mitov.PlotLab.DisplayOptionalValue = New Mitov.PlotLab.DisplayOptionalValue
        Dim StatePin4 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim DisplayZoom2 As Mitov.PlotLab.DisplayZoom = New Mitov.PlotLab.DisplayZoom
        Me.Meterdb = New NationalInstruments.UI.WindowsForms.Meter()
        Me.LedCh1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedCh2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedCh3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedCh4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedCh5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedCh6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelSampleRate = New System.Windows.Forms.Label()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.LedArray1 = New NationalInstruments.UI.WindowsForms.LedArray()
        Me.LabelDigital = New System.Windows.Forms.Label()
        Me.ComboBoxGraph = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor1 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor2 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor3 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor4 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor5 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor6 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor7 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripPropertyEditor8 = New NationalInstruments.UI.WindowsForms.ToolStripPropertyEditor()
        Me.WaveformGraph = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlotMaster = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ButtonPause = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.ButtonEqulizer = New System.Windows.Forms.Button()
        Me.PictureBoxFFT = New System.Windows.Forms.PictureBox()
        Me.ButtonRecord = New System.Windows.Forms.Button()
        Me.ButtonSavedFiles = New System.Windows.Forms.Button()
        Me.ButtonChannel = New System.Windows.Forms.Button()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ButtonSettings = New System.Windows.Forms.Button()
        Me.ButtonNormalize = New System.Windows.Forms.Button()
        Me.ButtonBluetooth = New System.Windows.Forms.Button()
        Me.Label_AVG = New System.Windows.Forms.Label()
        Me.Label_PEAK = New System.Windows.Forms.Label()
        Me.LabelAvg = New System.Windows.Forms.Label()
        Me.LabelPeak = New System.Windows.Forms.Label()
        Me.PanelRadioButtons = New System.Windows.Forms.Panel()
        Me.RadioButtonCH6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCH5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCH4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCH1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCH2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCH3 = New System.Windows.Forms.RadioButton()
        Me.PictureBoxSolnefenPro = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSmartEAR3 = New System.Windows.Forms.PictureBox()
        Me.Labelanalog = New System.Windows.Forms.Label()
        Me.WaveformGraphDigital = New NationalInstruments.UI.WindowsForms.WaveformGraph()
        Me.WaveformPlotDigital = New NationalInstruments.UI.WaveformPlot()
        Me.XAxis3 = New NationalInstruments.UI.XAxis()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.Timer_Master = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBoxMeterBar = New System.Windows.Forms.PictureBox()
        Me.ButtonWorkOrder = New System.Windows.Forms.Button()
        Me.ButtonLPView = New System.Windows.Forms.Button()
        Me.LabelChannel = New System.Windows.Forms.Label()
        Me.PanelMeter = New System.Windows.Forms.Panel()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.PanelGraph = New System.Windows.Forms.Panel()
        Me.Scope = New Mitov.PlotLab.Scope(Me.components)
        Me.Waterfall = New Mitov.PlotLab.Waterfall(Me.components)
        Me.TextBoxDateTime = New System.Windows.Forms.TextBox()
        Me.TextBoxVIN = New System.Windows.Forms.TextBox()
        Me.Resizer1 = New LogicNP.ShellObjects.Resizer(Me.components)
        CType(Me.Meterdb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedCh6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedArray1.ItemTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaveformGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFFT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRadioButtons.SuspendLayout()
        CType(Me.PictureBoxSolnefenPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSmartEAR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaveformGraphDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMeterBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMeter.SuspendLayout()
        Me.PanelButtons.SuspendLayout()
        Me.PanelGraph.SuspendLayout()
        CType(Me.Scope, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Waterfall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Meterdb
        '
        Me.Meterdb.AntiAliased = False
        Me.Meterdb.BackgroundImage = My.Resources.Resources.analogmeter_1
        Me.Meterdb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Meterdb.Border = NationalInstruments.UI.Border.Raised
        Me.Meterdb.CaptionBackColor = System.Drawing.Color.Transparent
        Me.Meterdb.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Meterdb.CaptionForeColor = System.Drawing.Color.Transparent
        Me.Meterdb.DialColor = System.Drawing.Color.Transparent
        Me.Meterdb.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Meterdb.ForeColor = System.Drawing.Color.Transparent
        Me.Meterdb.ImmediateUpdates = True
        Me.Meterdb.Location = New System.Drawing.Point(140, 202)
        Me.Meterdb.Name = "Meterdb"
        Me.Meterdb.PointerColor = System.Drawing.Color.Red
        Me.Meterdb.Range = New NationalInstruments.UI.Range(0.0R, 120.0R)
        Me.Meterdb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Meterdb.ScaleArc = New NationalInstruments.UI.Arc(180.0!, -180.0!)
        Me.Meterdb.Size = New System.Drawing.Size(430, 234)
        Me.Meterdb.SpindleColor = System.Drawing.Color.Transparent
        Me.Meterdb.SpindleVisible = False
        Me.Meterdb.TabIndex = 12
        '
        'LedCh1
        '
        Me.LedCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh1.Location = New System.Drawing.Point(2, 1)
        Me.LedCh1.Name = "LedCh1"
        Me.LedCh1.OffColor = System.Drawing.Color.Red
        Me.LedCh1.Size = New System.Drawing.Size(41, 38)
        Me.LedCh1.TabIndex = 14
        '
        'LedCh2
        '
        Me.LedCh2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh2.Location = New System.Drawing.Point(46, 1)
        Me.LedCh2.Name = "LedCh2"
        Me.LedCh2.OffColor = System.Drawing.Color.Red
        Me.LedCh2.Size = New System.Drawing.Size(41, 38)
        Me.LedCh2.TabIndex = AvgSampleCount
        '
        'LedCh3
        '
        Me.LedCh3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh3.Location = New System.Drawing.Point(90, 1)
        Me.LedCh3.Name = "LedCh3"
        Me.LedCh3.OffColor = System.Drawing.Color.Red
        Me.LedCh3.Size = New System.Drawing.Size(41, 38)
        Me.LedCh3.TabIndex = 16
        '
        'LedCh4
        '
        Me.LedCh4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh4.Location = New System.Drawing.Point(134, 1)
        Me.LedCh4.Name = "LedCh4"
        Me.LedCh4.OffColor = System.Drawing.Color.Red
        Me.LedCh4.Size = New System.Drawing.Size(41, 38)
        Me.LedCh4.TabIndex = 17
        '
        'LedCh5
        '
        Me.LedCh5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh5.Location = New System.Drawing.Point(178, 1)
        Me.LedCh5.Name = "LedCh5"
        Me.LedCh5.OffColor = System.Drawing.Color.Red
        Me.LedCh5.Size = New System.Drawing.Size(41, 38)
        Me.LedCh5.TabIndex = 18
        '
        'LedCh6
        '
        Me.LedCh6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LedCh6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedCh6.Location = New System.Drawing.Point(222, 1)
        Me.LedCh6.Name = "LedCh6"
        Me.LedCh6.OffColor = System.Drawing.Color.Red
        Me.LedCh6.Size = New System.Drawing.Size(41, 38)
        Me.LedCh6.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(283, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 18)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Choose Channel"
        '
        'LabelSampleRate
        '
        Me.LabelSampleRate.AutoSize = True
        Me.LabelSampleRate.BackColor = System.Drawing.Color.Black
        Me.LabelSampleRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LabelSampleRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSampleRate.ForeColor = System.Drawing.Color.Red
        Me.LabelSampleRate.Location = New System.Drawing.Point(304, 479)
        Me.LabelSampleRate.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelSampleRate.Name = "LabelSampleRate"
        Me.LabelSampleRate.Size = New System.Drawing.Size(89, 29)
        Me.LabelSampleRate.TabIndex = 27
        Me.LabelSampleRate.Text = "100ms"
        Me.LabelSampleRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTipMain
        '
        Me.ToolTipMain.AutomaticDelay = MaxTranslations
        Me.ToolTipMain.AutoPopDelay = 2500
        Me.ToolTipMain.InitialDelay = MaxTranslations
        Me.ToolTipMain.ReshowDelay = 50
        '
        'LedArray1
        '
        Me.LedArray1.ItemTemplate.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedArray1.ItemTemplate.Location = New System.Drawing.Point(0, 0)
        Me.LedArray1.ItemTemplate.Name = ""
        Me.LedArray1.ItemTemplate.Size = New System.Drawing.Size(48, 48)
        Me.LedArray1.ItemTemplate.TabIndex = 0
        Me.LedArray1.ItemTemplate.TabStop = False
        Me.LedArray1.Location = New System.Drawing.Point(-23, -45)
        Me.LedArray1.Name = "LedArray1"
        Me.LedArray1.Size = New System.Drawing.Size(67, 50)
        Me.LedArray1.TabIndex = 29
        '
        'LabelDigital
        '
        Me.LabelDigital.AutoSize = True
        Me.LabelDigital.BackColor = System.Drawing.Color.Transparent
        Me.LabelDigital.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LabelDigital.Font = New System.Drawing.Font("Microsoft Sans Serif", 90.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDigital.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelDigital.Location = New System.Drawing.Point(180, 295)
        Me.LabelDigital.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelDigital.Name = "LabelDigital"
        Me.LabelDigital.Size = New System.Drawing.Size(405, 135)
        Me.LabelDigital.TabIndex = 30
        Me.LabelDigital.Text = "000dB"
        Me.LabelDigital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDigital.Visible = False
        '
        'ComboBoxGraph
        '
        Me.ComboBoxGraph.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ComboBoxGraph.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxGraph.FormattingEnabled = True
        Me.ComboBoxGraph.Items.AddRange(New Object() {"Waveform Graph Single CH", "Bar Graph Single CH", "FFT Graph", "Spectrum Graph", "Scope Mode"})
        Me.ComboBoxGraph.Location = New System.Drawing.Point(12, 138)
        Me.ComboBoxGraph.Name = "ComboBoxGraph"
        Me.ComboBoxGraph.Size = New System.Drawing.Size(173, 21)
        Me.ComboBoxGraph.TabIndex = 33
        Me.ComboBoxGraph.Text = "Waveform Graph Single CH"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(26, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 18)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Wave Form Type"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripLabel1.Text = "InteractionMode:"
        '
        'ToolStripPropertyEditor1
        '
        Me.ToolStripPropertyEditor1.AutoSize = False
        Me.ToolStripPropertyEditor1.Name = "ToolStripPropertyEditor1"
        Me.ToolStripPropertyEditor1.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor1.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripLabel2.Text = "Cursors:"
        '
        'ToolStripPropertyEditor2
        '
        Me.ToolStripPropertyEditor2.AutoSize = False
        Me.ToolStripPropertyEditor2.Name = "ToolStripPropertyEditor2"
        Me.ToolStripPropertyEditor2.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor2.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripLabel3.Text = "Annotations:"
        '
        'ToolStripPropertyEditor3
        '
        Me.ToolStripPropertyEditor3.AutoSize = False
        Me.ToolStripPropertyEditor3.Name = "ToolStripPropertyEditor3"
        Me.ToolStripPropertyEditor3.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor3.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(36, 22)
        Me.ToolStripLabel4.Text = "Plots:"
        '
        'ToolStripPropertyEditor4
        '
        Me.ToolStripPropertyEditor4.AutoSize = False
        Me.ToolStripPropertyEditor4.Name = "ToolStripPropertyEditor4"
        Me.ToolStripPropertyEditor4.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor4.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripLabel5.Text = "InteractionMode:"
        '
        'ToolStripPropertyEditor5
        '
        Me.ToolStripPropertyEditor5.AutoSize = False
        Me.ToolStripPropertyEditor5.Name = "ToolStripPropertyEditor5"
        Me.ToolStripPropertyEditor5.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor5.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripLabel6.Text = "Cursors:"
        '
        'ToolStripPropertyEditor6
        '
        Me.ToolStripPropertyEditor6.AutoSize = False
        Me.ToolStripPropertyEditor6.Name = "ToolStripPropertyEditor6"
        Me.ToolStripPropertyEditor6.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor6.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripLabel7.Text = "Annotations:"
        '
        'ToolStripPropertyEditor7
        '
        Me.ToolStripPropertyEditor7.AutoSize = False
        Me.ToolStripPropertyEditor7.Name = "ToolStripPropertyEditor7"
        Me.ToolStripPropertyEditor7.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor7.Size = New System.Drawing.Size(120, 23)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(36, 22)
        Me.ToolStripLabel8.Text = "Plots:"
        '
        'ToolStripPropertyEditor8
        '
        Me.ToolStripPropertyEditor8.AutoSize = False
        Me.ToolStripPropertyEditor8.Name = "ToolStripPropertyEditor8"
        Me.ToolStripPropertyEditor8.RenderMode = NationalInstruments.UI.PropertyEditorRenderMode.Custom
        Me.ToolStripPropertyEditor8.Size = New System.Drawing.Size(120, 23)
        '
        'WaveformGraph
        '
        Me.WaveformGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaveformGraph.BackColor = System.Drawing.Color.Gray
        Me.WaveformGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WaveformGraph.BindingMethod = NationalInstruments.UI.BindableWaveformGraphMethod.ReplaceWaveform
        Me.WaveformGraph.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.WaveformGraph.Location = New System.Drawing.Point(2, 0)
        Me.WaveformGraph.Name = "WaveformGraph"
        Me.WaveformGraph.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlotMaster})
        Me.WaveformGraph.Size = New System.Drawing.Size(671, 510)
        Me.WaveformGraph.TabIndex = 36
        Me.WaveformGraph.UseColorGenerator = True
        Me.WaveformGraph.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.WaveformGraph.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'WaveformPlotMaster
        '
        Me.WaveformPlotMaster.LineWidth = 2.0!
        Me.WaveformPlotMaster.SmoothUpdates = True
        Me.WaveformPlotMaster.XAxis = Me.XAxis2
        Me.WaveformPlotMaster.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.PanOnly
        Me.XAxis2.MajorDivisions.GridLineStyle = NationalInstruments.UI.LineStyle.Dash
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis2.OriginLineVisible = True
        Me.XAxis2.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        Me.XAxis2.Visible = False
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "dB"
        Me.YAxis2.CaptionPosition = NationalInstruments.UI.YAxisPosition.RightBottom
        Me.YAxis2.MajorDivisions.GridLineStyle = NationalInstruments.UI.LineStyle.Dot
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MinimumWidth = 1
        Me.YAxis2.Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        Me.YAxis2.Position = NationalInstruments.UI.YAxisPosition.RightBottom
        Me.YAxis2.Range = New NationalInstruments.UI.Range(0.0R, 120.0R)
        '
        'ButtonPause
        '
        Me.ButtonPause.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ButtonPause.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonPause.Image = My.Resources.Resources.pause
        Me.ButtonPause.Location = New System.Drawing.Point(539, 97)
        Me.ButtonPause.Name = "ButtonPause"
        Me.ButtonPause.Size = New System.Drawing.Size(45, 32)
        Me.ButtonPause.TabIndex = 40
        Me.ButtonPause.UseVisualStyleBackColor = False
        Me.ButtonPause.Visible = False
        '
        'ButtonStop
        '
        Me.ButtonStop.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ButtonStop.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStop.Image = My.Resources.Resources._stop
        Me.ButtonStop.Location = New System.Drawing.Point(483, 97)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(45, 32)
        Me.ButtonStop.TabIndex = 39
        Me.ButtonStop.UseVisualStyleBackColor = False
        Me.ButtonStop.Visible = False
        '
        'ButtonEqulizer
        '
        Me.ButtonEqulizer.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonEqulizer.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonEqulizer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonEqulizer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEqulizer.Image = My.Resources.Resources.e_button
        Me.ButtonEqulizer.Location = New System.Drawing.Point(202, 2)
        Me.ButtonEqulizer.Name = "ButtonEqulizer"
        Me.ButtonEqulizer.Size = New System.Drawing.Size(65, 45)
        Me.ButtonEqulizer.TabIndex = 35
        Me.ButtonEqulizer.UseVisualStyleBackColor = False
        '
        'PictureBoxFFT
        '
        Me.PictureBoxFFT.BackColor = System.Drawing.Color.Black
        Me.PictureBoxFFT.Location = New System.Drawing.Point(2, 0)
        Me.PictureBoxFFT.Name = "PictureBoxFFT"
        Me.PictureBoxFFT.Size = New System.Drawing.Size(671, 510)
        Me.PictureBoxFFT.TabIndex = 32
        Me.PictureBoxFFT.TabStop = False
        Me.PictureBoxFFT.Visible = False
        '
        'ButtonRecord
        '
        Me.ButtonRecord.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonRecord.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonRecord.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRecord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRecord.Image = My.Resources.Resources.record_button
        Me.ButtonRecord.Location = New System.Drawing.Point(470, 2)
        Me.ButtonRecord.Name = "ButtonRecord"
        Me.ButtonRecord.Size = New System.Drawing.Size(65, 45)
        Me.ButtonRecord.TabIndex = 10
        Me.ButtonRecord.UseVisualStyleBackColor = False
        '
        'ButtonSavedFiles
        '
        Me.ButtonSavedFiles.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonSavedFiles.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonSavedFiles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSavedFiles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSavedFiles.Image = My.Resources.Resources.Emailwin
        Me.ButtonSavedFiles.Location = New System.Drawing.Point(403, 2)
        Me.ButtonSavedFiles.Name = "ButtonSavedFiles"
        Me.ButtonSavedFiles.Size = New System.Drawing.Size(65, 45)
        Me.ButtonSavedFiles.TabIndex = 9
        Me.ButtonSavedFiles.UseVisualStyleBackColor = False
        '
        'ButtonChannel
        '
        Me.ButtonChannel.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonChannel.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonChannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonChannel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonChannel.Image = My.Resources.Resources.ch_button
        Me.ButtonChannel.Location = New System.Drawing.Point(336, 2)
        Me.ButtonChannel.Name = "ButtonChannel"
        Me.ButtonChannel.Size = New System.Drawing.Size(65, 45)
        Me.ButtonChannel.TabIndex = 5
        Me.ButtonChannel.UseVisualStyleBackColor = False
        '
        'ButtonView
        '
        Me.ButtonView.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonView.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonView.Image = My.Resources.Resources.eye_button
        Me.ButtonView.Location = New System.Drawing.Point(269, 2)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(65, 45)
        Me.ButtonView.TabIndex = 4
        Me.ButtonView.UseVisualStyleBackColor = False
        '
        'ButtonSettings
        '
        Me.ButtonSettings.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonSettings.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSettings.Image = My.Resources.Resources.gear_button
        Me.ButtonSettings.Location = New System.Drawing.Point(135, 2)
        Me.ButtonSettings.Name = "ButtonSettings"
        Me.ButtonSettings.Size = New System.Drawing.Size(65, 45)
        Me.ButtonSettings.TabIndex = 3
        Me.ButtonSettings.UseVisualStyleBackColor = False
        '
        'ButtonNormalize
        '
        Me.ButtonNormalize.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonNormalize.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonNormalize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonNormalize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNormalize.Image = My.Resources.Resources.A_buttonwin
        Me.ButtonNormalize.Location = New System.Drawing.Point(69, 2)
        Me.ButtonNormalize.Name = "ButtonNormalize"
        Me.ButtonNormalize.Size = New System.Drawing.Size(65, 45)
        Me.ButtonNormalize.TabIndex = 2
        Me.ButtonNormalize.UseVisualStyleBackColor = False
        '
        'ButtonBluetooth
        '
        Me.ButtonBluetooth.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonBluetooth.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonBluetooth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBluetooth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBluetooth.Image = My.Resources.Resources.blue_tooth
        Me.ButtonBluetooth.Location = New System.Drawing.Point(3, 2)
        Me.ButtonBluetooth.Name = "ButtonBluetooth"
        Me.ButtonBluetooth.Size = New System.Drawing.Size(65, 45)
        Me.ButtonBluetooth.TabIndex = 41
        Me.ButtonBluetooth.UseVisualStyleBackColor = False
        '
        'Label_AVG
        '
        Me.Label_AVG.AutoSize = True
        Me.Label_AVG.BackColor = System.Drawing.Color.Transparent
        Me.Label_AVG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AVG.Location = New System.Drawing.Point(0, 474)
        Me.Label_AVG.Name = "Label_AVG"
        Me.Label_AVG.Size = New System.Drawing.Size(65, 13)
        Me.Label_AVG.TabIndex = 44
        Me.Label_AVG.Text = "AVERAGE"
        '
        'Label_PEAK
        '
        Me.Label_PEAK.AutoSize = True
        Me.Label_PEAK.BackColor = System.Drawing.Color.Transparent
        Me.Label_PEAK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PEAK.Location = New System.Drawing.Point(602, 474)
        Me.Label_PEAK.Name = "Label_PEAK"
        Me.Label_PEAK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_PEAK.Size = New System.Drawing.Size(39, 13)
        Me.Label_PEAK.TabIndex = 45
        Me.Label_PEAK.Text = "PEAK"
        '
        'LabelAvg
        '
        Me.LabelAvg.AutoSize = True
        Me.LabelAvg.BackColor = System.Drawing.Color.Transparent
        Me.LabelAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAvg.Location = New System.Drawing.Point(25, 453)
        Me.LabelAvg.Name = "LabelAvg"
        Me.LabelAvg.Size = New System.Drawing.Size(19, 20)
        Me.LabelAvg.TabIndex = 46
        Me.LabelAvg.Text = "0"
        '
        'LabelPeak
        '
        Me.LabelPeak.AutoSize = True
        Me.LabelPeak.BackColor = System.Drawing.Color.Transparent
        Me.LabelPeak.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPeak.Location = New System.Drawing.Point(611, 453)
        Me.LabelPeak.Name = "LabelPeak"
        Me.LabelPeak.Size = New System.Drawing.Size(19, 20)
        Me.LabelPeak.TabIndex = 47
        Me.LabelPeak.Text = "0"
        Me.LabelPeak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelRadioButtons
        '
        Me.PanelRadioButtons.AutoSize = True
        Me.PanelRadioButtons.BackColor = System.Drawing.Color.Black
        Me.PanelRadioButtons.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelRadioButtons.Controls.Add(Me.LedCh6)
        Me.PanelRadioButtons.Controls.Add(Me.LedCh5)
        Me.PanelRadioButtons.Controls.Add(Me.LedCh4)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH6)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH5)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH4)
        Me.PanelRadioButtons.Controls.Add(Me.LedCh3)
        Me.PanelRadioButtons.Controls.Add(Me.LedCh1)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH1)
        Me.PanelRadioButtons.Controls.Add(Me.LedCh2)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH2)
        Me.PanelRadioButtons.Controls.Add(Me.RadioButtonCH3)
        Me.PanelRadioButtons.Location = New System.Drawing.Point(214, 130)
        Me.PanelRadioButtons.Name = "PanelRadioButtons"
        Me.PanelRadioButtons.Size = New System.Drawing.Size(271, 66)
        Me.PanelRadioButtons.TabIndex = 49
        '
        'RadioButtonCH6
        '
        Me.RadioButtonCH6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH6.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH6.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH6.ForeColor = System.Drawing.Color.Yellow
        Me.RadioButtonCH6.Location = New System.Drawing.Point(220, 1)
        Me.RadioButtonCH6.Name = "RadioButtonCH6"
        Me.RadioButtonCH6.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH6.TabIndex = 5
        Me.RadioButtonCH6.TabStop = True
        Me.RadioButtonCH6.Text = "CH6"
        Me.RadioButtonCH6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH6.UseVisualStyleBackColor = False
        '
        'RadioButtonCH5
        '
        Me.RadioButtonCH5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH5.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH5.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH5.ForeColor = System.Drawing.Color.Blue
        Me.RadioButtonCH5.Location = New System.Drawing.Point(176, 1)
        Me.RadioButtonCH5.Name = "RadioButtonCH5"
        Me.RadioButtonCH5.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH5.TabIndex = 4
        Me.RadioButtonCH5.TabStop = True
        Me.RadioButtonCH5.Text = "CH5"
        Me.RadioButtonCH5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH5.UseVisualStyleBackColor = False
        '
        'RadioButtonCH4
        '
        Me.RadioButtonCH4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH4.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH4.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH4.ForeColor = System.Drawing.Color.Fuchsia
        Me.RadioButtonCH4.Location = New System.Drawing.Point(132, 1)
        Me.RadioButtonCH4.Name = "RadioButtonCH4"
        Me.RadioButtonCH4.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH4.TabIndex = 3
        Me.RadioButtonCH4.TabStop = True
        Me.RadioButtonCH4.Text = "CH4"
        Me.RadioButtonCH4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH4.UseVisualStyleBackColor = False
        '
        'RadioButtonCH1
        '
        Me.RadioButtonCH1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH1.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH1.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RadioButtonCH1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.RadioButtonCH1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.RadioButtonCH1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.RadioButtonCH1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH1.ForeColor = System.Drawing.Color.Red
        Me.RadioButtonCH1.Location = New System.Drawing.Point(0, 1)
        Me.RadioButtonCH1.Name = "RadioButtonCH1"
        Me.RadioButtonCH1.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH1.TabIndex = 0
        Me.RadioButtonCH1.TabStop = True
        Me.RadioButtonCH1.Text = "CH1"
        Me.RadioButtonCH1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH1.UseVisualStyleBackColor = False
        '
        'RadioButtonCH2
        '
        Me.RadioButtonCH2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH2.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH2.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioButtonCH2.Location = New System.Drawing.Point(44, 1)
        Me.RadioButtonCH2.Name = "RadioButtonCH2"
        Me.RadioButtonCH2.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH2.TabIndex = 1
        Me.RadioButtonCH2.TabStop = True
        Me.RadioButtonCH2.Text = "CH2"
        Me.RadioButtonCH2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH2.UseVisualStyleBackColor = False
        '
        'RadioButtonCH3
        '
        Me.RadioButtonCH3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCH3.BackColor = System.Drawing.Color.Black
        Me.RadioButtonCH3.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.RadioButtonCH3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadioButtonCH3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCH3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.RadioButtonCH3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButtonCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCH3.ForeColor = System.Drawing.Color.White
        Me.RadioButtonCH3.Location = New System.Drawing.Point(88, 1)
        Me.RadioButtonCH3.Name = "RadioButtonCH3"
        Me.RadioButtonCH3.Size = New System.Drawing.Size(44, 58)
        Me.RadioButtonCH3.TabIndex = 2
        Me.RadioButtonCH3.TabStop = True
        Me.RadioButtonCH3.Text = "CH3"
        Me.RadioButtonCH3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButtonCH3.UseVisualStyleBackColor = False
        '
        'PictureBoxSolnefenPro
        '
        Me.PictureBoxSolnefenPro.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSolnefenPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBoxSolnefenPro.Image = My.Resources.Resources.SolnefenPRO_Final
        Me.PictureBoxSolnefenPro.Location = New System.Drawing.Point(6, 3)
        Me.PictureBoxSolnefenPro.Name = "PictureBoxSolnefenPro"
        Me.PictureBoxSolnefenPro.Size = New System.Drawing.Size(314, 44)
        Me.PictureBoxSolnefenPro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSolnefenPro.TabIndex = 50
        Me.PictureBoxSolnefenPro.TabStop = False
        '
        'PictureBoxSmartEAR3
        '
        Me.PictureBoxSmartEAR3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSmartEAR3.BackgroundImage = My.Resources.Resources.ChassisEAR_Logo_1
        Me.PictureBoxSmartEAR3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSmartEAR3.Location = New System.Drawing.Point(410, 0)
        Me.PictureBoxSmartEAR3.Name = "PictureBoxSmartEAR3"
        Me.PictureBoxSmartEAR3.Size = New System.Drawing.Size(240, 50)
        Me.PictureBoxSmartEAR3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxSmartEAR3.TabIndex = 51
        Me.PictureBoxSmartEAR3.TabStop = False
        '
        'Labelanalog
        '
        Me.Labelanalog.AutoSize = True
        Me.Labelanalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelanalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Labelanalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelanalog.ForeColor = System.Drawing.Color.Red
        Me.Labelanalog.Location = New System.Drawing.Point(304, 439)
        Me.Labelanalog.Margin = New System.Windows.Forms.Padding(0)
        Me.Labelanalog.Name = "Labelanalog"
        Me.Labelanalog.Size = New System.Drawing.Size(87, 29)
        Me.Labelanalog.TabIndex = 27
        Me.Labelanalog.Text = "000dB"
        Me.Labelanalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaveformGraphDigital
        '
        Me.WaveformGraphDigital.BackColor = System.Drawing.Color.Gray
        Me.WaveformGraphDigital.BindingMethod = NationalInstruments.UI.BindableWaveformGraphMethod.ReplaceWaveform
        Me.WaveformGraphDigital.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.WaveformGraphDigital.Location = New System.Drawing.Point(2, 0)
        Me.WaveformGraphDigital.Name = "WaveformGraphDigital"
        Me.WaveformGraphDigital.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.WaveformPlotDigital})
        Me.WaveformGraphDigital.Size = New System.Drawing.Size(671, 510)
        Me.WaveformGraphDigital.TabIndex = 53
        Me.WaveformGraphDigital.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis3})
        Me.WaveformGraphDigital.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis3})
        '
        'WaveformPlotDigital
        '
        Me.WaveformPlotDigital.FillMode = NationalInstruments.UI.PlotFillMode.ToZeroLine
        Me.WaveformPlotDigital.LineStyle = NationalInstruments.UI.LineStyle.None
        Me.WaveformPlotDigital.LineToBaseWidth = 5.0!
        Me.WaveformPlotDigital.SmoothUpdates = True
        Me.WaveformPlotDigital.XAxis = Me.XAxis3
        Me.WaveformPlotDigital.YAxis = Me.YAxis3
        '
        'XAxis3
        '
        Me.XAxis3.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.PanOnly
        Me.XAxis3.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis3.Range = New NationalInstruments.UI.Range(0.0R, 100.0R)
        Me.XAxis3.Visible = False
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "dB"
        Me.YAxis3.CaptionPosition = NationalInstruments.UI.YAxisPosition.RightBottom
        Me.YAxis3.Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        Me.YAxis3.Position = NationalInstruments.UI.YAxisPosition.RightBottom
        Me.YAxis3.Range = New NationalInstruments.UI.Range(0.0R, 120.0R)
        '
        'PictureBoxMeterBar
        '
        Me.PictureBoxMeterBar.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.PictureBoxMeterBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxMeterBar.Location = New System.Drawing.Point(137, 436)
        Me.PictureBoxMeterBar.Name = "PictureBoxMeterBar"
        Me.PictureBoxMeterBar.Size = New System.Drawing.Size(433, 75)
        Me.PictureBoxMeterBar.TabIndex = 58
        Me.PictureBoxMeterBar.TabStop = False
        '
        'ButtonWorkOrder
        '
        Me.ButtonWorkOrder.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonWorkOrder.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonWorkOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWorkOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWorkOrder.Image = My.Resources.Resources.workorder
        Me.ButtonWorkOrder.Location = New System.Drawing.Point(537, 2)
        Me.ButtonWorkOrder.Name = "ButtonWorkOrder"
        Me.ButtonWorkOrder.Size = New System.Drawing.Size(65, 45)
        Me.ButtonWorkOrder.TabIndex = 60
        Me.ButtonWorkOrder.UseVisualStyleBackColor = False
        '
        'ButtonLPView
        '
        Me.ButtonLPView.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonLPView.BackgroundImage = My.Resources.Resources.Black_Buttonwin
        Me.ButtonLPView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonLPView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLPView.Image = My.Resources.Resources.orientation_button_1
        Me.ButtonLPView.Location = New System.Drawing.Point(604, 2)
        Me.ButtonLPView.Name = "ButtonLPView"
        Me.ButtonLPView.Size = New System.Drawing.Size(65, 45)
        Me.ButtonLPView.TabIndex = 61
        Me.ButtonLPView.UseVisualStyleBackColor = False
        '
        'LabelChannel
        '
        Me.LabelChannel.BackColor = System.Drawing.Color.Transparent
        Me.LabelChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChannel.Location = New System.Drawing.Point(141, 206)
        Me.LabelChannel.Name = "LabelChannel"
        Me.LabelChannel.Size = New System.Drawing.Size(421, 23)
        Me.LabelChannel.TabIndex = 62
        Me.LabelChannel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMeter
        '
        Me.PanelMeter.BackColor = System.Drawing.Color.Transparent
        Me.PanelMeter.Controls.Add(Me.PanelButtons)
        Me.PanelMeter.Controls.Add(Me.PictureBoxSolnefenPro)
        Me.PanelMeter.Controls.Add(Me.LabelChannel)
        Me.PanelMeter.Controls.Add(Me.Meterdb)
        Me.PanelMeter.Controls.Add(Me.Labelanalog)
        Me.PanelMeter.Controls.Add(Me.LabelSampleRate)
        Me.PanelMeter.Controls.Add(Me.PictureBoxSmartEAR3)
        Me.PanelMeter.Controls.Add(Me.Label8)
        Me.PanelMeter.Controls.Add(Me.PanelRadioButtons)
        Me.PanelMeter.Controls.Add(Me.ComboBoxGraph)
        Me.PanelMeter.Controls.Add(Me.LabelPeak)
        Me.PanelMeter.Controls.Add(Me.Label9)
        Me.PanelMeter.Controls.Add(Me.LabelAvg)
        Me.PanelMeter.Controls.Add(Me.Label_PEAK)
        Me.PanelMeter.Controls.Add(Me.ButtonStop)
        Me.PanelMeter.Controls.Add(Me.Label_AVG)
        Me.PanelMeter.Controls.Add(Me.ButtonPause)
        Me.PanelMeter.Controls.Add(Me.LabelDigital)
        Me.PanelMeter.Controls.Add(Me.PictureBoxMeterBar)
        Me.PanelMeter.Location = New System.Drawing.Point(-1, 2)
        Me.PanelMeter.Name = "PanelMeter"
        Me.PanelMeter.Size = New System.Drawing.Size(679, 510)
        Me.PanelMeter.TabIndex = 63
        '
        'PanelButtons
        '
        Me.PanelButtons.Controls.Add(Me.ButtonRecord)
        Me.PanelButtons.Controls.Add(Me.ButtonBluetooth)
        Me.PanelButtons.Controls.Add(Me.ButtonEqulizer)
        Me.PanelButtons.Controls.Add(Me.ButtonLPView)
        Me.PanelButtons.Controls.Add(Me.ButtonSavedFiles)
        Me.PanelButtons.Controls.Add(Me.ButtonWorkOrder)
        Me.PanelButtons.Controls.Add(Me.ButtonChannel)
        Me.PanelButtons.Controls.Add(Me.ButtonNormalize)
        Me.PanelButtons.Controls.Add(Me.ButtonView)
        Me.PanelButtons.Controls.Add(Me.ButtonSettings)
        Me.PanelButtons.Location = New System.Drawing.Point(2, 50)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(670, 49)
        Me.PanelButtons.TabIndex = 63
        '
        'PanelGraph
        '
        Me.PanelGraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGraph.BackColor = System.Drawing.Color.Transparent
        Me.PanelGraph.Controls.Add(Me.Scope)
        Me.PanelGraph.Controls.Add(Me.Waterfall)
        Me.PanelGraph.Controls.Add(Me.TextBoxDateTime)
        Me.PanelGraph.Controls.Add(Me.TextBoxVIN)
        Me.PanelGraph.Controls.Add(Me.WaveformGraph)
        Me.PanelGraph.Controls.Add(Me.PictureBoxFFT)
        Me.PanelGraph.Controls.Add(Me.WaveformGraphDigital)
        Me.PanelGraph.Location = New System.Drawing.Point(675, 3)
        Me.PanelGraph.Name = "PanelGraph"
        Me.PanelGraph.Size = New System.Drawing.Size(671, 510)
        Me.PanelGraph.TabIndex = 64
        '
        'Scope
        '
        Me.Scope.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeChannel1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeChannel1.MouseCursor = System.Windows.Forms.Cursors.Default
        ScopeChannel1.Name = "Channel0"
        ScopePoints1.Brush = New Vcl.VclBrush(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 0)
        VclPen1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        VclPen1.InternalData = CType(resources.GetObject("VclPen1.InternalData"), Vcl.VclBinaryData)
        ScopePoints1.Pen = VclPen1
        ScopePoints1.Size = CType(3, UInteger)
        ScopeChannel1.Points = ScopePoints1
        ScopeChannel1.SizeLimit = CType(0, UInteger)
        ScopeChannel1.XAxisIndex = 0
        ScopeChannel1.YAxisIndex = 0
        Me.Scope.Channels.AddRange(New Mitov.PlotLab.ScopeChannel() {ScopeChannel1})
        DisplayViewBackground1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeDataView1.Background = DisplayViewBackground1
        VclPen2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        VclPen2.InternalData = CType(resources.GetObject("VclPen2.InternalData"), Vcl.VclBinaryData)
        DisplayGridLineSettings1.Pen = VclPen2
        ScopeDataView1.Border = DisplayGridLineSettings1
        Me.Scope.DataView = ScopeDataView1
        ChannelItemHighlighting1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.ChannelLinks = ChannelItemHighlighting1
        ChannelItemHighlighting2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Channels = ChannelItemHighlighting2
        DisplayItemHighlighting1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.CursorLinks = DisplayItemHighlighting1
        DisplayItemHighlighting2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Cursors = DisplayItemHighlighting2
        DisplayItemHighlighting3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Ellipses = DisplayItemHighlighting3
        DisplayItemHighlighting4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Labels = DisplayItemHighlighting4
        DisplayItemHighlighting5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Markers = DisplayItemHighlighting5
        ChannelMouseHitPoint1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        OptionalLabel1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        ChannelMouseHitPoint1.PointLabel = OptionalLabel1
        DataChartHighlighting1.MouseHitPoint = ChannelMouseHitPoint1
        DisplayItemHighlighting6.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DataChartHighlighting1.Zones = DisplayItemHighlighting6
        Me.Scope.Highlighting = DataChartHighlighting1
        Me.Scope.InputPins = PinList1
        Me.Scope.InternalData = CType(resources.GetObject("Scope.InternalData"), Vcl.VclBinaryData)
        DisplayViewBackground2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeLegendView1.Background = DisplayViewBackground2
        LegendViewButtonSettings1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.Cursor = System.Windows.Forms.Cursors.Default
        LegendViewButtonSettings1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings1.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeLegendView1.Buttons = LegendViewButtonSettings1
        DisplayLabel1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup1.Caption = DisplayLabel1
        LegendGroup1.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.ChannelLinks = LegendGroup1
        DisplayLabel2.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup2.Caption = DisplayLabel2
        LegendGroup2.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.Channels = LegendGroup2
        DisplayLabel3.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup3.Caption = DisplayLabel3
        LegendGroup3.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.CursorLinks = LegendGroup3
        DisplayLabel4.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup4.Caption = DisplayLabel4
        LegendGroup4.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.Cursors = LegendGroup4
        DisplayLabel5.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup5.Caption = DisplayLabel5
        LegendGroup5.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.Ellipses = LegendGroup5
        ScopeLegendView1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        ScopeLegendView1.InternalData = CType(resources.GetObject("ScopeLegendView1.InternalData"), Vcl.VclBinaryData)
        DisplayLabel6.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup6.Caption = DisplayLabel6
        LegendGroup6.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.Labels = LegendGroup6
        DisplayLabel7.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup7.Caption = DisplayLabel7
        LegendGroup7.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.MarkerGroups = LegendGroup7
        DisplayViewSize1.Size = CType(100, UInteger)
        ScopeLegendView1.ViewSize = DisplayViewSize1
        ScopeLegendView1.Visible = False
        DisplayLabel8.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup8.Caption = DisplayLabel8
        LegendGroup8.Cursor = System.Windows.Forms.Cursors.Default
        ScopeLegendView1.Zones = LegendGroup8
        Me.Scope.Legend = ScopeLegendView1
        Me.Scope.Location = New System.Drawing.Point(2, 0)
        Me.Scope.Name = "Scope"
        Me.Scope.RefreshInterval = CType(100, UInteger)
        Me.Scope.Size = New System.Drawing.Size(671, 510)
        Me.Scope.SizeLimit = CType(201, UInteger)
        Me.Scope.TabIndex = 57
        Me.Scope.Text = "Scope"
        DisplayViewBackground3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayTitle1.Background = DisplayViewBackground3
        DisplayTitle1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 21, 1)
        DisplayTitle1.InternalData = CType(resources.GetObject("DisplayTitle1.InternalData"), Vcl.VclBinaryData)
        DisplayTitle1.Text = "Scope Mode"
        DisplayViewSize2.Size = CType(100, UInteger)
        DisplayTitle1.ViewSize = DisplayViewSize2
        Me.Scope.Title = DisplayTitle1
        DisplayToolBar1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBarButton1.Image = DisplayToolBarButtonImage1
        DisplayToolBarButton1.Visible = False
        DisplayToolBarButtons1.Copy = DisplayToolBarButton1
        DisplayToolBarButton2.Image = DisplayToolBarButtonImage2
        DisplayToolBarButtons1.Hold = DisplayToolBarButton2
        DisplayToolBarButton3.Image = DisplayToolBarButtonImage3
        DisplayToolBarButtons1.PanMode = DisplayToolBarButton3
        DisplayToolBarButton4.Image = DisplayToolBarButtonImage4
        DisplayToolBarButton4.Visible = False
        DisplayToolBarButtons1.Print = DisplayToolBarButton4
        DisplayToolBarButton5.Image = DisplayToolBarButtonImage5
        DisplayToolBarButtons1.Run = DisplayToolBarButton5
        DisplayToolBarButton6.Image = DisplayToolBarButtonImage6
        DisplayToolBarButtons1.Save = DisplayToolBarButton6
        DisplayToolBarButton7.Image = DisplayToolBarButtonImage7
        DisplayToolBarButtons1.Setup = DisplayToolBarButton7
        DisplayToolBarButtons1.Size = ToolBarButtonSize1
        DisplayToolBarButton8.Image = DisplayToolBarButtonImage8
        DisplayToolBarButtons1.XYZoomOn = DisplayToolBarButton8
        DisplayToolBarButton9.Image = DisplayToolBarButtonImage9
        DisplayToolBarButtons1.ZoomIn = DisplayToolBarButton9
        DisplayToolBarButton10.Image = DisplayToolBarButtonImage10
        DisplayToolBarButtons1.ZoomMode = DisplayToolBarButton10
        DisplayToolBarButton11.Image = DisplayToolBarButtonImage11
        DisplayToolBarButtons1.ZoomNext = DisplayToolBarButton11
        DisplayToolBarButton12.Image = DisplayToolBarButtonImage12
        DisplayToolBarButtons1.ZoomOff = DisplayToolBarButton12
        DisplayToolBarButton13.Image = DisplayToolBarButtonImage13
        DisplayToolBarButtons1.ZoomOut = DisplayToolBarButton13
        DisplayToolBarButton14.Image = DisplayToolBarButtonImage14
        DisplayToolBarButtons1.ZoomPrevious = DisplayToolBarButton14
        DisplayToolBar1.Buttons = DisplayToolBarButtons1
        DisplayToolBar1.Cursor = System.Windows.Forms.Cursors.Default
        DisplayToolBar1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar1.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ToolBarPosition1.CX = 60
        ToolBarPosition1.CY = 30
        ToolBarPosition1.InternalData = CType(resources.GetObject("ToolBarPosition1.InternalData"), Vcl.VclBinaryData)
        DisplayToolBar1.Position = ToolBarPosition1
        Me.Scope.ToolBar = DisplayToolBar1
        DisplayTrails1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DisplayTrails1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        DisplayTrails1.Width = CType(1, UInteger)
        Me.Scope.Trails = DisplayTrails1
        DisplayTitleLabel1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        DisplayTitleLabel1.Visible = False
        ScopeXAxis1.AxisLabel = DisplayTitleLabel1
        DisplayViewBackground4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeXAxis1.Background = DisplayViewBackground4
        ViewButtonSettings1.Cursor = System.Windows.Forms.Cursors.Default
        ViewButtonSettings1.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings1.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings1.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings1.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeXAxis1.Button = ViewButtonSettings1
        ScopeXAxis1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScopeXAxis1.CursorSettings = DisplayAxisCursorSettings1
        VclPen3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        VclPen3.InternalData = CType(resources.GetObject("VclPen3.InternalData"), Vcl.VclBinaryData)
        DisplayGridLineSettings2.Pen = VclPen3
        DisplayGridDirectionalLinesSettings1.Lines = DisplayGridLineSettings2
        VclPen4.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VclPen4.InternalData = CType(resources.GetObject("VclPen4.InternalData"), Vcl.VclBinaryData)
        DisplayGridLineSettings3.Pen = VclPen4
        DisplayGridDirectionalLinesSettings1.ZeroLine = DisplayGridLineSettings3
        ScopeXAxis1.DataView = DisplayGridDirectionalLinesSettings1
        ScopeXAxis1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        AxisFormat1.Precision = 3
        ScopeXAxis1.Format = AxisFormat1
        ScopeXAxis1.InternalData = CType(resources.GetObject("ScopeXAxis1.InternalData"), Vcl.VclBinaryData)
        TicksStart1.StartFrom = 0.0R
        MajorTicks1.StartFrom = TicksStart1
        MajorTicks1.Step = 10.0R
        ScopeXAxis1.MajorTicks = MajorTicks1
        MaxAxisValue1.AutoScale = False
        MaxAxisValue1.DataValue = 1024.0R
        MaxAxisValue1.InternalData = CType(resources.GetObject("MaxAxisValue1.InternalData"), Vcl.VclBinaryData)
        DisplayOptionalValue1.Enabled = False
        DisplayOptionalValue1.Value = 1000.0R
        DisplayValueRange1.High = DisplayOptionalValue1
        DisplayOptionalValue2.Enabled = False
        DisplayOptionalValue2.Value = -1000.0R
        DisplayValueRange1.Low = DisplayOptionalValue2
        MaxAxisValue1.Range = DisplayValueRange1
        BasicAxisValue1.Value = 1024.0R
        MaxAxisValue1.Tick = BasicAxisValue1
        MaxAxisValue1.Value = 200.0R
        ScopeXAxis1.Max = MaxAxisValue1
        ScopeMaxSample1.Value = CType(1024, UInteger)
        ScopeXAxis1.MaxSample = ScopeMaxSample1
        AxisValue1.DataValue = 0.0R
        DisplayOptionalValue3.Enabled = False
        DisplayOptionalValue3.Value = 1000.0R
        DisplayValueRange2.High = DisplayOptionalValue3
        DisplayOptionalValue4.Enabled = False
        DisplayOptionalValue4.Value = -1000.0R
        DisplayValueRange2.Low = DisplayOptionalValue4
        AxisValue1.Range = DisplayValueRange2
        BasicAxisValue2.Value = 0.0R
        AxisValue1.Tick = BasicAxisValue2
        AxisValue1.Value = 0.0R
        ScopeXAxis1.Min = AxisValue1
        ScopeXAxis1.MinorTicks = MinorTicks1
        AxisToolBar1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBarButtons1.Size = ToolBarButtonSize2
        DisplayToolBarButton15.Image = DisplayToolBarButtonImage15
        AxisToolBarButtons1.ZoomIn = DisplayToolBarButton15
        DisplayToolBarButton16.Image = DisplayToolBarButtonImage16
        AxisToolBarButtons1.ZoomOff = DisplayToolBarButton16
        DisplayToolBarButton17.Image = DisplayToolBarButtonImage17
        AxisToolBarButtons1.ZoomOneDir = DisplayToolBarButton17
        DisplayToolBarButton18.Image = DisplayToolBarButtonImage18
        AxisToolBarButtons1.ZoomOut = DisplayToolBarButton18
        AxisToolBar1.Buttons = AxisToolBarButtons1
        AxisToolBar1.Cursor = System.Windows.Forms.Cursors.Default
        AxisToolBar1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar1.Visible = False
        ScopeXAxis1.ToolBar = AxisToolBar1
        ScopeXAxis1.TrackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeXAxis1.UnitScale = ScopeXAxisUnitScale1
        DisplayViewSize3.Size = CType(100, UInteger)
        ScopeXAxis1.ViewSize = DisplayViewSize3
        DisplayOptionalValue5.Enabled = False
        DisplayOptionalValue5.Value = 100000000.0R
        DisplayValueRange3.High = DisplayOptionalValue5
        DisplayOptionalValue6.Enabled = True
        DisplayOptionalValue6.Value = 1.0E-7R
        DisplayValueRange3.Low = DisplayOptionalValue6
        DisplayAxisZoom1.Range = DisplayValueRange3
        ScopeXAxis1.Zooming = DisplayAxisZoom1
        ScopeXAxis1.ZoomPin = StatePin1
        Me.Scope.XAxis = ScopeXAxis1
        Me.Scope.XInputPins = PinList2
        ScopeAutoScaling1.MaxHistory = CType(20, UInteger)
        ScopeAutoScalingSpace1.Space = CType(20, UInteger)
        ScopeAutoScalingSpace1.Threshold = CType(10, UInteger)
        ScopeAutoScaling1.SpaceAbove = ScopeAutoScalingSpace1
        ScopeAutoScalingSpace2.Space = CType(20, UInteger)
        ScopeAutoScalingSpace2.Threshold = CType(10, UInteger)
        ScopeAutoScaling1.SpaceBelow = ScopeAutoScalingSpace2
        ScopeYAxis1.AutoScaling = ScopeAutoScaling1
        DisplayTitleLabel2.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        DisplayTitleLabel2.Text = "dB"
        ScopeYAxis1.AxisLabel = DisplayTitleLabel2
        DisplayViewBackground5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeYAxis1.Background = DisplayViewBackground5
        ViewButtonSettings2.Cursor = System.Windows.Forms.Cursors.Default
        ViewButtonSettings2.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings2.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings2.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings2.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ScopeYAxis1.Button = ViewButtonSettings2
        ScopeYAxis1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScopeYAxis1.CursorSettings = DisplayAxisCursorSettings2
        VclPen5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        VclPen5.InternalData = CType(resources.GetObject("VclPen5.InternalData"), Vcl.VclBinaryData)
        DisplayGridLineSettings4.Pen = VclPen5
        DisplayGridDirectionalLinesSettings2.Lines = DisplayGridLineSettings4
        VclPen6.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        VclPen6.InternalData = CType(resources.GetObject("VclPen6.InternalData"), Vcl.VclBinaryData)
        DisplayGridLineSettings5.Pen = VclPen6
        DisplayGridDirectionalLinesSettings2.ZeroLine = DisplayGridLineSettings5
        ScopeYAxis1.DataView = DisplayGridDirectionalLinesSettings2
        ScopeYAxis1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        AxisFormat2.Precision = 3
        ScopeYAxis1.Format = AxisFormat2
        ScopeYAxis1.InternalData = CType(resources.GetObject("ScopeYAxis1.InternalData"), Vcl.VclBinaryData)
        TicksStart2.StartFrom = 0.0R
        MajorTicks2.StartFrom = TicksStart2
        MajorTicks2.Step = 10.0R
        ScopeYAxis1.MajorTicks = MajorTicks2
        MaxAxisValue2.DataValue = 1000.0R
        DisplayOptionalValue7.Enabled = False
        DisplayOptionalValue7.Value = 1000.0R
        DisplayValueRange4.High = DisplayOptionalValue7
        DisplayOptionalValue8.Enabled = False
        DisplayOptionalValue8.Value = -1000.0R
        DisplayValueRange4.Low = DisplayOptionalValue8
        MaxAxisValue2.Range = DisplayValueRange4
        BasicAxisValue3.Value = 0.0R
        MaxAxisValue2.Tick = BasicAxisValue3
        MaxAxisValue2.Value = 1000.0R
        ScopeYAxis1.Max = MaxAxisValue2
        AxisValue2.DataValue = -1000.0R
        DisplayOptionalValue9.Enabled = False
        DisplayOptionalValue9.Value = 1000.0R
        DisplayValueRange5.High = DisplayOptionalValue9
        DisplayOptionalValue10.Enabled = False
        DisplayOptionalValue10.Value = -1000.0R
        DisplayValueRange5.Low = DisplayOptionalValue10
        AxisValue2.Range = DisplayValueRange5
        BasicAxisValue4.Value = 0.0R
        AxisValue2.Tick = BasicAxisValue4
        AxisValue2.Value = -1000.0R
        ScopeYAxis1.Min = AxisValue2
        ScopeYAxis1.MinorTicks = MinorTicks2
        AxisToolBar2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBarButtons2.Size = ToolBarButtonSize3
        DisplayToolBarButton19.Image = DisplayToolBarButtonImage19
        AxisToolBarButtons2.ZoomIn = DisplayToolBarButton19
        DisplayToolBarButton20.Image = DisplayToolBarButtonImage20
        AxisToolBarButtons2.ZoomOff = DisplayToolBarButton20
        DisplayToolBarButton21.Image = DisplayToolBarButtonImage21
        AxisToolBarButtons2.ZoomOneDir = DisplayToolBarButton21
        DisplayToolBarButton22.Image = DisplayToolBarButtonImage22
        AxisToolBarButtons2.ZoomOut = DisplayToolBarButton22
        AxisToolBar2.Buttons = AxisToolBarButtons2
        AxisToolBar2.Cursor = System.Windows.Forms.Cursors.Default
        AxisToolBar2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar2.Visible = False
        ScopeYAxis1.ToolBar = AxisToolBar2
        ScopeYAxis1.TrackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayViewSize4.Size = CType(100, UInteger)
        ScopeYAxis1.ViewSize = DisplayViewSize4
        DisplayOptionalValue11.Enabled = False
        DisplayOptionalValue11.Value = 100000000.0R
        DisplayValueRange6.High = DisplayOptionalValue11
        DisplayOptionalValue12.Enabled = True
        DisplayOptionalValue12.Value = 1.0E-7R
        DisplayValueRange6.Low = DisplayOptionalValue12
        DisplayAxisZoom2.Range = DisplayValueRange6
        ScopeYAxis1.Zooming = DisplayAxisZoom2
        ScopeYAxis1.ZoomPin = StatePin2
        Me.Scope.YAxis = ScopeYAxis1
        DisplayZoom1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Scope.Zooming = DisplayZoom1
        '
        'Waterfall
        '
        Me.Waterfall.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Waterfall.DataView = WaterfallDataView1
        DisplayItemHighlighting7.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.CursorLinks = DisplayItemHighlighting7
        DisplayItemHighlighting8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.Cursors = DisplayItemHighlighting8
        DisplayItemHighlighting9.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.Ellipses = DisplayItemHighlighting9
        DisplayItemHighlighting10.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.Labels = DisplayItemHighlighting10
        DisplayItemHighlighting11.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.Markers = DisplayItemHighlighting11
        ChannelMouseHitPoint2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        OptionalLabel2.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        ChannelMouseHitPoint2.PointLabel = OptionalLabel2
        DisplayHighlighting1.MouseHitPoint = ChannelMouseHitPoint2
        DisplayItemHighlighting12.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayHighlighting1.Zones = DisplayItemHighlighting12
        Me.Waterfall.Highlighting = DisplayHighlighting1
        Me.Waterfall.InputPin = SinkPin1
        Me.Waterfall.InternalData = CType(resources.GetObject("Waterfall.InternalData"), Vcl.VclBinaryData)
        DisplayViewBackground6.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallLegendView1.Background = DisplayViewBackground6
        LegendViewButtonSettings2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.Cursor = System.Windows.Forms.Cursors.Default
        LegendViewButtonSettings2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LegendViewButtonSettings2.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallLegendView1.Buttons = LegendViewButtonSettings2
        DisplayLabel9.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup9.Caption = DisplayLabel9
        LegendGroup9.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.CursorLinks = LegendGroup9
        DisplayLabel10.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup10.Caption = DisplayLabel10
        LegendGroup10.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.Cursors = LegendGroup10
        DisplayLabel11.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup11.Caption = DisplayLabel11
        LegendGroup11.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.Ellipses = LegendGroup11
        WaterfallLegendView1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        WaterfallLegendView1.InternalData = CType(resources.GetObject("WaterfallLegendView1.InternalData"), Vcl.VclBinaryData)
        DisplayLabel12.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup12.Caption = DisplayLabel12
        LegendGroup12.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.Labels = LegendGroup12
        DisplayLabel13.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup13.Caption = DisplayLabel13
        LegendGroup13.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.MarkerGroups = LegendGroup13
        DisplayViewSize5.Size = CType(100, UInteger)
        WaterfallLegendView1.ViewSize = DisplayViewSize5
        DisplayLabel14.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LegendGroup14.Caption = DisplayLabel14
        LegendGroup14.Cursor = System.Windows.Forms.Cursors.Default
        WaterfallLegendView1.Zones = LegendGroup14
        Me.Waterfall.Legend = WaterfallLegendView1
        LevelAxis1.Autoscale = False
        LevelAxis1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LevelAxis1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        LevelAxis1.Max = 125.0R
        LevelAxis1.Min = 0.0R
        LevelAxis1.Precision = 0
        WaterfallDisplayLevelView1.Axis = LevelAxis1
        DisplayViewBackground7.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallDisplayLevelView1.Background = DisplayViewBackground7
        ViewButtonSettings3.Cursor = System.Windows.Forms.Cursors.Default
        ViewButtonSettings3.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings3.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings3.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings3.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallDisplayLevelView1.Button = ViewButtonSettings3
        WaterfallDisplayLevelView1.InternalData = CType(resources.GetObject("WaterfallDisplayLevelView1.InternalData"), Vcl.VclBinaryData)
        LevelDisplayLabel1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        LevelDisplayLabel1.Text = "dB"
        WaterfallDisplayLevelView1.LevelLabel = LevelDisplayLabel1
        TicksStart3.StartFrom = 0.0R
        MajorTicks3.StartFrom = TicksStart3
        MajorTicks3.Step = 10.0R
        WaterfallDisplayLevelView1.MajorTicks = MajorTicks3
        WaterfallDisplayLevelView1.MinorTicks = MinorTicks3
        WaterfallDisplayLevelView1.TrackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayViewSize6.Size = CType(100, UInteger)
        WaterfallDisplayLevelView1.ViewSize = DisplayViewSize6
        Me.Waterfall.Levels = WaterfallDisplayLevelView1
        Me.Waterfall.Location = New System.Drawing.Point(2, 0)
        Me.Waterfall.Name = "Waterfall"
        Me.Waterfall.RefreshInterval = CType(100, UInteger)
        Me.Waterfall.Size = New System.Drawing.Size(671, 510)
        Me.Waterfall.TabIndex = 56
        Me.Waterfall.Text = "Waterfall"
        DisplayViewBackground8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayTitle2.Background = DisplayViewBackground8
        DisplayTitle2.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 21, 1)
        DisplayTitle2.InternalData = CType(resources.GetObject("DisplayTitle2.InternalData"), Vcl.VclBinaryData)
        DisplayTitle2.Text = "Waterfall"
        DisplayViewSize7.Size = CType(100, UInteger)
        DisplayTitle2.ViewSize = DisplayViewSize7
        DisplayTitle2.Visible = False
        Me.Waterfall.Title = DisplayTitle2
        DisplayToolBar2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBarButton23.Image = DisplayToolBarButtonImage23
        DisplayToolBarButtons2.Copy = DisplayToolBarButton23
        DisplayToolBarButton24.Image = DisplayToolBarButtonImage24
        DisplayToolBarButtons2.Hold = DisplayToolBarButton24
        DisplayToolBarButton25.Image = DisplayToolBarButtonImage25
        DisplayToolBarButtons2.PanMode = DisplayToolBarButton25
        DisplayToolBarButton26.Image = DisplayToolBarButtonImage26
        DisplayToolBarButton26.Visible = False
        DisplayToolBarButtons2.Print = DisplayToolBarButton26
        DisplayToolBarButton27.Image = DisplayToolBarButtonImage27
        DisplayToolBarButtons2.Run = DisplayToolBarButton27
        DisplayToolBarButton28.Image = DisplayToolBarButtonImage28
        DisplayToolBarButtons2.Save = DisplayToolBarButton28
        DisplayToolBarButton29.Image = DisplayToolBarButtonImage29
        DisplayToolBarButton29.Visible = False
        DisplayToolBarButtons2.Setup = DisplayToolBarButton29
        DisplayToolBarButtons2.Size = ToolBarButtonSize4
        DisplayToolBarButton30.Image = DisplayToolBarButtonImage30
        DisplayToolBarButtons2.XYZoomOn = DisplayToolBarButton30
        DisplayToolBarButton31.Image = DisplayToolBarButtonImage31
        DisplayToolBarButtons2.ZoomIn = DisplayToolBarButton31
        DisplayToolBarButton32.Image = DisplayToolBarButtonImage32
        DisplayToolBarButtons2.ZoomMode = DisplayToolBarButton32
        DisplayToolBarButton33.Image = DisplayToolBarButtonImage33
        DisplayToolBarButtons2.ZoomNext = DisplayToolBarButton33
        DisplayToolBarButton34.Image = DisplayToolBarButtonImage34
        DisplayToolBarButtons2.ZoomOff = DisplayToolBarButton34
        DisplayToolBarButton35.Image = DisplayToolBarButtonImage35
        DisplayToolBarButtons2.ZoomOut = DisplayToolBarButton35
        DisplayToolBarButton36.Image = DisplayToolBarButtonImage36
        DisplayToolBarButtons2.ZoomPrevious = DisplayToolBarButton36
        DisplayToolBar2.Buttons = DisplayToolBarButtons2
        DisplayToolBar2.Cursor = System.Windows.Forms.Cursors.Default
        DisplayToolBar2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayToolBar2.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ToolBarPosition2.CX = 60
        ToolBarPosition2.CY = 30
        ToolBarPosition2.InternalData = CType(resources.GetObject("ToolBarPosition2.InternalData"), Vcl.VclBinaryData)
        DisplayToolBar2.Position = ToolBarPosition2
        Me.Waterfall.ToolBar = DisplayToolBar2
        DisplayTrails2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DisplayTrails2.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        DisplayTrails2.Width = CType(1, UInteger)
        Me.Waterfall.Trails = DisplayTrails2
        DisplayTitleLabel3.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        DisplayTitleLabel3.Text = "Time"
        WaterfallXAxis1.AxisLabel = DisplayTitleLabel3
        DisplayViewBackground9.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallXAxis1.Background = DisplayViewBackground9
        ViewButtonSettings4.Cursor = System.Windows.Forms.Cursors.Default
        ViewButtonSettings4.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings4.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings4.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings4.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallXAxis1.Button = ViewButtonSettings4
        WaterfallXAxis1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        WaterfallXAxis1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        AxisFormat3.Precision = 0
        WaterfallXAxis1.Format = AxisFormat3
        WaterfallXAxis1.InternalData = CType(resources.GetObject("WaterfallXAxis1.InternalData"), Vcl.VclBinaryData)
        TicksStart4.StartFrom = 0.0R
        MajorTicks4.StartFrom = TicksStart4
        MajorTicks4.Step = 10.0R
        WaterfallXAxis1.MajorTicks = MajorTicks4
        MaxAxisValue3.DataValue = 1024.0R
        DisplayOptionalValue13.Enabled = False
        DisplayOptionalValue13.Value = 1000.0R
        DisplayValueRange7.High = DisplayOptionalValue13
        DisplayOptionalValue14.Enabled = False
        DisplayOptionalValue14.Value = -1000.0R
        DisplayValueRange7.Low = DisplayOptionalValue14
        MaxAxisValue3.Range = DisplayValueRange7
        BasicAxisValue5.Value = 1024.0R
        MaxAxisValue3.Tick = BasicAxisValue5
        MaxAxisValue3.Value = 1024.0R
        WaterfallXAxis1.Max = MaxAxisValue3
        AxisValue3.DataValue = 0.0R
        DisplayOptionalValue15.Enabled = False
        DisplayOptionalValue15.Value = 1000.0R
        DisplayValueRange8.High = DisplayOptionalValue15
        DisplayOptionalValue16.Enabled = False
        DisplayOptionalValue16.Value = -1000.0R
        DisplayValueRange8.Low = DisplayOptionalValue16
        AxisValue3.Range = DisplayValueRange8
        BasicAxisValue6.Value = 0.0R
        AxisValue3.Tick = BasicAxisValue6
        AxisValue3.Value = 0.0R
        WaterfallXAxis1.Min = AxisValue3
        WaterfallXAxis1.MinorTicks = MinorTicks4
        AxisToolBar3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBarButtons3.Size = ToolBarButtonSize5
        DisplayToolBarButton37.Image = DisplayToolBarButtonImage37
        AxisToolBarButtons3.ZoomIn = DisplayToolBarButton37
        DisplayToolBarButton38.Image = DisplayToolBarButtonImage38
        AxisToolBarButtons3.ZoomOff = DisplayToolBarButton38
        DisplayToolBarButton39.Image = DisplayToolBarButtonImage39
        AxisToolBarButtons3.ZoomOneDir = DisplayToolBarButton39
        DisplayToolBarButton40.Image = DisplayToolBarButtonImage40
        AxisToolBarButtons3.ZoomOut = DisplayToolBarButton40
        AxisToolBar3.Buttons = AxisToolBarButtons3
        AxisToolBar3.Cursor = System.Windows.Forms.Cursors.Default
        AxisToolBar3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar3.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallXAxis1.ToolBar = AxisToolBar3
        WaterfallXAxis1.TrackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayViewSize8.Size = CType(100, UInteger)
        WaterfallXAxis1.ViewSize = DisplayViewSize8
        DisplayOptionalValue17.Enabled = False
        DisplayOptionalValue17.Value = 100000000.0R
        DisplayValueRange9.High = DisplayOptionalValue17
        DisplayOptionalValue18.Enabled = True
        DisplayOptionalValue18.Value = 1.0E-7R
        DisplayValueRange9.Low = DisplayOptionalValue18
        DisplayAxisZoom3.Range = DisplayValueRange9
        WaterfallXAxis1.Zooming = DisplayAxisZoom3
        WaterfallXAxis1.ZoomPin = StatePin3
        Me.Waterfall.XAxis = WaterfallXAxis1
        DisplayTitleLabel4.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 13, 1)
        DisplayTitleLabel4.Visible = False
        WaterfallYAxis1.AxisLabel = DisplayTitleLabel4
        DisplayViewBackground10.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallYAxis1.Background = DisplayViewBackground10
        ViewButtonSettings5.Cursor = System.Windows.Forms.Cursors.Default
        ViewButtonSettings5.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings5.MouseDownColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings5.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ViewButtonSettings5.MouseOverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallYAxis1.Button = ViewButtonSettings5
        WaterfallYAxis1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        WaterfallYAxis1.Font = New Vcl.VclFont(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), "Arial", 1, 0, True, 11, 0)
        AxisFormat4.Precision = 3
        WaterfallYAxis1.Format = AxisFormat4
        WaterfallYAxis1.InternalData = CType(resources.GetObject("WaterfallYAxis1.InternalData"), Vcl.VclBinaryData)
        TicksStart5.StartFrom = 0.0R
        MajorTicks5.StartFrom = TicksStart5
        MajorTicks5.Step = 10.0R
        WaterfallYAxis1.MajorTicks = MajorTicks5
        MaxAxisValue4.DataValue = 1000.0R
        DisplayOptionalValue19.Enabled = False
        DisplayOptionalValue19.Value = 1000.0R
        DisplayValueRange10.High = DisplayOptionalValue19
        DisplayOptionalValue20.Enabled = False
        DisplayOptionalValue20.Value = -1000.0R
        DisplayValueRange10.Low = DisplayOptionalValue20
        MaxAxisValue4.Range = DisplayValueRange10
        BasicAxisValue7.Value = 500.0R
        MaxAxisValue4.Tick = BasicAxisValue7
        MaxAxisValue4.Value = 1000.0R
        WaterfallYAxis1.Max = MaxAxisValue4
        AxisValue4.DataValue = -1000.0R
        DisplayOptionalValue21.Enabled = False
        DisplayOptionalValue21.Value = 1000.0R
        DisplayValueRange11.High = DisplayOptionalValue21
        DisplayOptionalValue22.Enabled = False
        DisplayOptionalValue22.Value = -1000.0R
        DisplayValueRange11.Low = DisplayOptionalValue22
        AxisValue4.Range = DisplayValueRange11
        BasicAxisValue8.Value = 0.0R
        AxisValue4.Tick = BasicAxisValue8
        AxisValue4.Value = -1000.0R
        WaterfallYAxis1.Min = AxisValue4
        WaterfallYAxis1.MinorTicks = MinorTicks5
        AxisToolBar4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBarButtons4.Size = ToolBarButtonSize6
        DisplayToolBarButton41.Image = DisplayToolBarButtonImage41
        AxisToolBarButtons4.ZoomIn = DisplayToolBarButton41
        DisplayToolBarButton42.Image = DisplayToolBarButtonImage42
        AxisToolBarButtons4.ZoomOff = DisplayToolBarButton42
        DisplayToolBarButton43.Image = DisplayToolBarButtonImage43
        AxisToolBarButtons4.ZoomOneDir = DisplayToolBarButton43
        DisplayToolBarButton44.Image = DisplayToolBarButtonImage44
        AxisToolBarButtons4.ZoomOut = DisplayToolBarButton44
        AxisToolBar4.Buttons = AxisToolBarButtons4
        AxisToolBar4.Cursor = System.Windows.Forms.Cursors.Default
        AxisToolBar4.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.GlyphColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.MouseDownBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.MouseDownButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.MouseOverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        AxisToolBar4.MouseOverButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        WaterfallYAxis1.ToolBar = AxisToolBar4
        WaterfallYAxis1.TrackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DisplayViewSize9.Size = CType(100, UInteger)
        WaterfallYAxis1.ViewSize = DisplayViewSize9
        DisplayOptionalValue23.Enabled = False
        DisplayOptionalValue23.Value = 100000000.0R
        DisplayValueRange12.High = DisplayOptionalValue23
        DisplayOptionalValue24.Enabled = True
        DisplayOptionalValue24.Value = 1.0E-7R
        DisplayValueRange12.Low = DisplayOptionalValue24
        DisplayAxisZoom4.Range = DisplayValueRange12
        WaterfallYAxis1.Zooming = DisplayAxisZoom4
        WaterfallYAxis1.ZoomPin = StatePin4
        Me.Waterfall.YAxis = WaterfallYAxis1
        DisplayZoom2.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Waterfall.Zooming = DisplayZoom2
        '
        'TextBoxDateTime
        '
        Me.TextBoxDateTime.BackColor = System.Drawing.Color.Black
        Me.TextBoxDateTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDateTime.ForeColor = System.Drawing.Color.White
        Me.TextBoxDateTime.Location = New System.Drawing.Point(401, 16)
        Me.TextBoxDateTime.Name = "TextBoxDateTime"
        Me.TextBoxDateTime.Size = New System.Drawing.Size(216, 16)
        Me.TextBoxDateTime.TabIndex = 55
        Me.TextBoxDateTime.Text = "test"
        Me.TextBoxDateTime.Visible = False
        '
        'TextBoxVIN
        '
        Me.TextBoxVIN.BackColor = System.Drawing.Color.Black
        Me.TextBoxVIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVIN.ForeColor = System.Drawing.Color.White
        Me.TextBoxVIN.Location = New System.Drawing.Point(10, 16)
        Me.TextBoxVIN.Name = "TextBoxVIN"
        Me.TextBoxVIN.Size = New System.Drawing.Size(310, 16)
        Me.TextBoxVIN.TabIndex = 54
        Me.TextBoxVIN.Text = "test"
        Me.TextBoxVIN.Visible = False
        '
        'Resizer1
        '
        Me.Resizer1.DesignTimeResolution = New System.Drawing.Size(1600, 900)
        Me.Resizer1.HostControl = Me
        Me.Resizer1.HostControlStartSize = New System.Drawing.Size(1351, 515)
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.MainBackground
        Me.ClientSize = New System.Drawing.Size(1351, 515)
        Me.Controls.Add(Me.PanelGraph)
        Me.Controls.Add(Me.PanelMeter)
        Me.Controls.Add(Me.LedArray1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bluetooth ChassisEAR"
        CType(Me.Meterdb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedCh6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedArray1.ItemTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WaveformGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFFT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRadioButtons.ResumeLayout(False)
        CType(Me.PictureBoxSolnefenPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSmartEAR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WaveformGraphDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMeterBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMeter.ResumeLayout(False)
        Me.PanelMeter.PerformLayout()
        Me.PanelButtons.ResumeLayout(False)
        Me.PanelGraph.ResumeLayout(False)
        Me.PanelGraph.PerformLayout()
        CType(Me.Scope, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Waterfall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
