// Stand-in for the outside WPF controls library: the dependency-property and routed-event fields (with their property wrappers) that 015's typed styles name on controls declared in the other stand-in files (written by a script from 015's build errors, reviewed).
namespace DevExpress.Mvvm.UI.Interactivity {
	public partial class Interaction {
		public static readonly global::System.Windows.DependencyProperty BehaviorsTemplateProperty = global::System.Windows.DependencyProperty.Register("BehaviorsTemplate", typeof(global::System.Windows.DataTemplate), typeof(Interaction));
	}
}
namespace DevExpress.Xpf.Accordion {
	public partial class AccordionExpandButton {
		public static readonly global::System.Windows.DependencyProperty IsRightExpandButtonProperty = global::System.Windows.DependencyProperty.Register("IsRightExpandButton", typeof(bool), typeof(AccordionExpandButton));
		public static readonly global::System.Windows.DependencyProperty ItemStateProperty = global::System.Windows.DependencyProperty.Register("ItemState", typeof(object), typeof(AccordionExpandButton));
		public static readonly global::System.Windows.DependencyProperty ItemTypeProperty = global::System.Windows.DependencyProperty.Register("ItemType", typeof(object), typeof(AccordionExpandButton));
	}
	public partial class AccordionItem {
		public bool AllowPeekForm { get { return (bool)GetValue(AllowPeekFormProperty); } set { SetValue(AllowPeekFormProperty, value); } }
		public global::System.Windows.Input.ICommand Command { get { return (global::System.Windows.Input.ICommand)GetValue(CommandProperty); } set { SetValue(CommandProperty, value); } }
		public object CommandParameter { get { return GetValue(CommandParameterProperty); } set { SetValue(CommandParameterProperty, value); } }
		public global::System.Windows.IInputElement CommandTarget { get { return (global::System.Windows.IInputElement)GetValue(CommandTargetProperty); } set { SetValue(CommandTargetProperty, value); } }
		public object ExpandButtonPosition { get { return GetValue(ExpandButtonPositionProperty); } set { SetValue(ExpandButtonPositionProperty, value); } }
		public global::System.Windows.Media.ImageSource Glyph { get { return (global::System.Windows.Media.ImageSource)GetValue(GlyphProperty); } set { SetValue(GlyphProperty, value); } }
		public object GlyphPosition { get { return GetValue(GlyphPositionProperty); } set { SetValue(GlyphPositionProperty, value); } }
		public global::System.Windows.DataTemplate GlyphTemplate { get { return (global::System.Windows.DataTemplate)GetValue(GlyphTemplateProperty); } set { SetValue(GlyphTemplateProperty, value); } }
		public global::System.Windows.Controls.DataTemplateSelector GlyphTemplateSelector { get { return (global::System.Windows.Controls.DataTemplateSelector)GetValue(GlyphTemplateSelectorProperty); } set { SetValue(GlyphTemplateSelectorProperty, value); } }
		public object HighlightOnHover { get { return GetValue(HighlightOnHoverProperty); } set { SetValue(HighlightOnHoverProperty, value); } }
		public object HighlightOnPress { get { return GetValue(HighlightOnPressProperty); } set { SetValue(HighlightOnPressProperty, value); } }
		public object ItemDisplayMode { get { return GetValue(ItemDisplayModeProperty); } set { SetValue(ItemDisplayModeProperty, value); } }
		public global::System.Windows.DataTemplate PeekFormTemplate { get { return (global::System.Windows.DataTemplate)GetValue(PeekFormTemplateProperty); } set { SetValue(PeekFormTemplateProperty, value); } }
		public global::System.Windows.Controls.DataTemplateSelector PeekFormTemplateSelector { get { return (global::System.Windows.Controls.DataTemplateSelector)GetValue(PeekFormTemplateSelectorProperty); } set { SetValue(PeekFormTemplateSelectorProperty, value); } }
		public string SearchTag { get { return (string)GetValue(SearchTagProperty); } set { SetValue(SearchTagProperty, value); } }
		public bool ShowInCollapsedMode { get { return (bool)GetValue(ShowInCollapsedModeProperty); } set { SetValue(ShowInCollapsedModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Charts {
	public partial class Annotation {
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(Annotation));
	}
	public partial class AreaFullStackedSeries2D {
		public static readonly global::System.Windows.DependencyProperty PercentOptionsProperty = global::System.Windows.DependencyProperty.Register("PercentOptions", typeof(object), typeof(AreaFullStackedSeries2D));
	}
	public partial class AreaSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualBorderProperty = global::System.Windows.DependencyProperty.Register("ActualBorder", typeof(object), typeof(AreaSeries2D));
	}
	public partial class AreaStackedSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualBorderProperty = global::System.Windows.DependencyProperty.Register("ActualBorder", typeof(object), typeof(AreaStackedSeries2D));
	}
	public partial class Axis2D {
		public static readonly global::System.Windows.DependencyProperty AlignmentProperty = global::System.Windows.DependencyProperty.Register("Alignment", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty AutoScaleBreaksProperty = global::System.Windows.DependencyProperty.Register("AutoScaleBreaks", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(global::System.Windows.Media.Brush), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineBehindItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ConstantLineBehindItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineBehindItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ConstantLineBehindItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineBehindItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ConstantLineBehindItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineInFrontItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ConstantLineInFrontItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineInFrontItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ConstantLineInFrontItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLineInFrontItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ConstantLineInFrontItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLinesBehindProperty = global::System.Windows.DependencyProperty.Register("ConstantLinesBehind", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ConstantLinesInFrontProperty = global::System.Windows.DependencyProperty.Register("ConstantLinesInFront", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairAxisLabelOptionsProperty = global::System.Windows.DependencyProperty.Register("CrosshairAxisLabelOptions", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelPatternProperty = global::System.Windows.DependencyProperty.Register("CrosshairLabelPattern", typeof(string), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairLabelTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelVisibilityProperty = global::System.Windows.DependencyProperty.Register("CrosshairLabelVisibility", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CustomLabelItemTemplateProperty = global::System.Windows.DependencyProperty.Register("CustomLabelItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CustomLabelItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CustomLabelItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CustomLabelItemsSourceProperty = global::System.Windows.DependencyProperty.Register("CustomLabelItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty CustomLabelsProperty = global::System.Windows.DependencyProperty.Register("CustomLabels", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty LabelVisibilityModeProperty = global::System.Windows.DependencyProperty.Register("LabelVisibilityMode", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ReverseProperty = global::System.Windows.DependencyProperty.Register("Reverse", typeof(bool), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScaleBreakBrushProperty = global::System.Windows.DependencyProperty.Register("ScaleBreakBrush", typeof(global::System.Windows.Media.Brush), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScaleBreakItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ScaleBreakItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScaleBreakItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ScaleBreakItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScaleBreakItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ScaleBreakItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScaleBreakOptionsProperty = global::System.Windows.DependencyProperty.Register("ScaleBreakOptions", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ScrollingRangeProperty = global::System.Windows.DependencyProperty.Register("ScrollingRange", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty StripItemTemplateProperty = global::System.Windows.DependencyProperty.Register("StripItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty StripItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("StripItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty StripItemsSourceProperty = global::System.Windows.DependencyProperty.Register("StripItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty StripsProperty = global::System.Windows.DependencyProperty.Register("Strips", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty ThicknessProperty = global::System.Windows.DependencyProperty.Register("Thickness", typeof(int), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksCrossAxisProperty = global::System.Windows.DependencyProperty.Register("TickmarksCrossAxis", typeof(bool), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksLengthProperty = global::System.Windows.DependencyProperty.Register("TickmarksLength", typeof(int), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorLengthProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorLength", typeof(int), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorThicknessProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorThickness", typeof(int), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorVisibleProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorVisible", typeof(bool), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksThicknessProperty = global::System.Windows.DependencyProperty.Register("TickmarksThickness", typeof(int), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksVisibleProperty = global::System.Windows.DependencyProperty.Register("TickmarksVisible", typeof(bool), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty VisibilityInPaneItemTemplateProperty = global::System.Windows.DependencyProperty.Register("VisibilityInPaneItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty VisibilityInPaneItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("VisibilityInPaneItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty VisibilityInPaneItemsSourceProperty = global::System.Windows.DependencyProperty.Register("VisibilityInPaneItemsSource", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty VisibilityInPanesProperty = global::System.Windows.DependencyProperty.Register("VisibilityInPanes", typeof(object), typeof(Axis2D));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(object), typeof(Axis2D));
	}
	public partial class AxisBase {
		public static readonly global::System.Windows.DependencyProperty ActualGridLinesLineStyleProperty = global::System.Windows.DependencyProperty.Register("ActualGridLinesLineStyle", typeof(object), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty ActualGridLinesMinorLineStyleProperty = global::System.Windows.DependencyProperty.Register("ActualGridLinesMinorLineStyle", typeof(object), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesBrushProperty = global::System.Windows.DependencyProperty.Register("GridLinesBrush", typeof(global::System.Windows.Media.Brush), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesLineStyleProperty = global::System.Windows.DependencyProperty.Register("GridLinesLineStyle", typeof(object), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesMinorBrushProperty = global::System.Windows.DependencyProperty.Register("GridLinesMinorBrush", typeof(global::System.Windows.Media.Brush), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesMinorLineStyleProperty = global::System.Windows.DependencyProperty.Register("GridLinesMinorLineStyle", typeof(object), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesMinorVisibleProperty = global::System.Windows.DependencyProperty.Register("GridLinesMinorVisible", typeof(bool), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesVisibleProperty = global::System.Windows.DependencyProperty.Register("GridLinesVisible", typeof(bool), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty InterlacedProperty = global::System.Windows.DependencyProperty.Register("Interlaced", typeof(bool), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty InterlacedBrushProperty = global::System.Windows.DependencyProperty.Register("InterlacedBrush", typeof(global::System.Windows.Media.Brush), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty MinorCountProperty = global::System.Windows.DependencyProperty.Register("MinorCount", typeof(int), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty NumericOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericOptions", typeof(object), typeof(AxisBase));
		public static readonly global::System.Windows.DependencyProperty QualitativeScaleComparerProperty = global::System.Windows.DependencyProperty.Register("QualitativeScaleComparer", typeof(object), typeof(AxisBase));
	}
	public partial class AxisElementTitlePanel {
		public object Title { get { return GetValue(TitleProperty); } set { SetValue(TitleProperty, value); } }
	}
	public partial class AxisLabel {
		public static readonly global::System.Windows.DependencyProperty AngleProperty = global::System.Windows.DependencyProperty.Register("Angle", typeof(global::System.Int32), typeof(AxisLabel));
		public static readonly global::System.Windows.DependencyProperty BeginTextProperty = global::System.Windows.DependencyProperty.Register("BeginText", typeof(string), typeof(AxisLabel));
		public static readonly global::System.Windows.DependencyProperty EndTextProperty = global::System.Windows.DependencyProperty.Register("EndText", typeof(string), typeof(AxisLabel));
		public static readonly global::System.Windows.DependencyProperty StaggeredProperty = global::System.Windows.DependencyProperty.Register("Staggered", typeof(bool), typeof(AxisLabel));
		public static readonly global::System.Windows.DependencyProperty TextPatternProperty = global::System.Windows.DependencyProperty.Register("TextPattern", typeof(string), typeof(AxisLabel));
	}
	public partial class AxisScrollBar {
		public object Command { get { return GetValue(CommandProperty); } set { SetValue(CommandProperty, value); } }
		public double MaxValue { get { return (double)GetValue(MaxValueProperty); } set { SetValue(MaxValueProperty, value); } }
		public double MinValue { get { return (double)GetValue(MinValueProperty); } set { SetValue(MinValueProperty, value); } }
		public object Orientation { get { return GetValue(OrientationProperty); } set { SetValue(OrientationProperty, value); } }
		public bool Visible { get { return (bool)GetValue(VisibleProperty); } set { SetValue(VisibleProperty, value); } }
	}
	public partial class AxisTitle {
		public static readonly global::System.Windows.DependencyProperty AlignmentProperty = global::System.Windows.DependencyProperty.Register("Alignment", typeof(object), typeof(AxisTitle));
	}
	public partial class AxisX2D {
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(AxisX2D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(AxisX2D));
		public static readonly global::System.Windows.DependencyProperty QualitativeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("QualitativeScaleOptions", typeof(object), typeof(AxisX2D));
		public static readonly global::System.Windows.DependencyProperty StickToEndProperty = global::System.Windows.DependencyProperty.Register("StickToEnd", typeof(bool), typeof(AxisX2D));
	}
	public partial class AxisY2D {
		public static readonly global::System.Windows.DependencyProperty AlwaysShowZeroLevelProperty = global::System.Windows.DependencyProperty.Register("AlwaysShowZeroLevel", typeof(bool), typeof(AxisY2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(AxisY2D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(AxisY2D));
	}
	public partial class BarFullStackedSeries2D {
		public static readonly global::System.Windows.DependencyProperty PercentOptionsProperty = global::System.Windows.DependencyProperty.Register("PercentOptions", typeof(object), typeof(BarFullStackedSeries2D));
	}
	public partial class BarSeries2D {
		public static readonly global::System.Windows.DependencyProperty ShowZeroValueLabelsProperty = global::System.Windows.DependencyProperty.Register("ShowZeroValueLabels", typeof(bool), typeof(BarSeries2D));
	}
	public partial class BarSeries3D {
		public static readonly global::System.Windows.DependencyProperty TransformProperty = global::System.Windows.DependencyProperty.Register("Transform", typeof(object), typeof(BarSeries3D));
	}
	public partial class BarSideBySideSeries2D {
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(object), typeof(BarSideBySideSeries2D));
	}
	public partial class BarStackedSeries2D {
		public static readonly global::System.Windows.DependencyProperty TotalLabelProperty = global::System.Windows.DependencyProperty.Register("TotalLabel", typeof(object), typeof(BarStackedSeries2D));
	}
	public partial class BubbleSeries2D {
		public static readonly global::System.Windows.DependencyProperty AutoSizeProperty = global::System.Windows.DependencyProperty.Register("AutoSize", typeof(bool), typeof(BubbleSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(object), typeof(BubbleSeries2D));
		public static readonly global::System.Windows.DependencyProperty ValueToDisplayProperty = global::System.Windows.DependencyProperty.Register("ValueToDisplay", typeof(object), typeof(BubbleSeries2D));
		public static readonly global::System.Windows.DependencyProperty WeightProperty = global::System.Windows.DependencyProperty.Register("Weight", typeof(double), typeof(BubbleSeries2D));
	}
	public partial class BubbleSeries3D {
		public static readonly global::System.Windows.DependencyProperty AutoSizeProperty = global::System.Windows.DependencyProperty.Register("AutoSize", typeof(bool), typeof(BubbleSeries3D));
		public static readonly global::System.Windows.DependencyProperty ValueToDisplayProperty = global::System.Windows.DependencyProperty.Register("ValueToDisplay", typeof(object), typeof(BubbleSeries3D));
		public static readonly global::System.Windows.DependencyProperty WeightProperty = global::System.Windows.DependencyProperty.Register("Weight", typeof(double), typeof(BubbleSeries3D));
	}
	public partial class CandleStickSeries2D {
		public static readonly global::System.Windows.DependencyProperty FillModeProperty = global::System.Windows.DependencyProperty.Register("FillMode", typeof(object), typeof(CandleStickSeries2D));
	}
	public partial class ChartControl {
		public static readonly global::System.Windows.DependencyProperty AnimationModeProperty = global::System.Windows.DependencyProperty.Register("AnimationMode", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty AnimationRecordsProperty = global::System.Windows.DependencyProperty.Register("AnimationRecords", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty AnnotationItemTemplateProperty = global::System.Windows.DependencyProperty.Register("AnnotationItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty AnnotationItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("AnnotationItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty AnnotationItemsSourceProperty = global::System.Windows.DependencyProperty.Register("AnnotationItemsSource", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty AnnotationsProperty = global::System.Windows.DependencyProperty.Register("Annotations", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty EnableAnimationProperty = global::System.Windows.DependencyProperty.Register("EnableAnimation", typeof(bool), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty IndicatorsPaletteProperty = global::System.Windows.DependencyProperty.Register("IndicatorsPalette", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty SeriesSelectionModeProperty = global::System.Windows.DependencyProperty.Register("SeriesSelectionMode", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipControllerProperty = global::System.Windows.DependencyProperty.Register("ToolTipController", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipEnabledProperty = global::System.Windows.DependencyProperty.Register("ToolTipEnabled", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipItemProperty = global::System.Windows.DependencyProperty.Register("ToolTipItem", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipOptionsProperty = global::System.Windows.DependencyProperty.Register("ToolTipOptions", typeof(object), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent AxisScaleChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AxisScaleChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent BoundDataChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BoundDataChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent CustomDrawCrosshairEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomDrawCrosshair", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent CustomDrawSeriesEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomDrawSeries", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent CustomDrawSeriesPointEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomDrawSeriesPoint", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
		public static readonly global::System.Windows.RoutedEvent QueryChartCursorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryChartCursor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ChartControl));
	}
	public partial class ChartControlBase {
		public bool AutoLayout { get { return (bool)GetValue(AutoLayoutProperty); } set { SetValue(AutoLayoutProperty, value); } }
		public object CrosshairEnabled { get { return GetValue(CrosshairEnabledProperty); } set { SetValue(CrosshairEnabledProperty, value); } }
		public object CrosshairSeriesLabelItemTemplate { get { return GetValue(CrosshairSeriesLabelItemTemplateProperty); } set { SetValue(CrosshairSeriesLabelItemTemplateProperty, value); } }
		public object CrosshairSeriesLabelPrintingTemplate { get { return GetValue(CrosshairSeriesLabelPrintingTemplateProperty); } set { SetValue(CrosshairSeriesLabelPrintingTemplateProperty, value); } }
		public object LegendItemTemplate { get { return GetValue(LegendItemTemplateProperty); } set { SetValue(LegendItemTemplateProperty, value); } }
		public object LegendItemTemplateSelector { get { return GetValue(LegendItemTemplateSelectorProperty); } set { SetValue(LegendItemTemplateSelectorProperty, value); } }
		public object LegendItemsSource { get { return GetValue(LegendItemsSourceProperty); } set { SetValue(LegendItemsSourceProperty, value); } }
		public object Legends { get { return GetValue(LegendsProperty); } set { SetValue(LegendsProperty, value); } }
		public object Palette { get { return GetValue(PaletteProperty); } set { SetValue(PaletteProperty, value); } }
		public object PrintOptions { get { return GetValue(PrintOptionsProperty); } set { SetValue(PrintOptionsProperty, value); } }
		public object Titles { get { return GetValue(TitlesProperty); } set { SetValue(TitlesProperty, value); } }
	}
	public partial class CircularAreaSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualBorderProperty = global::System.Windows.DependencyProperty.Register("ActualBorder", typeof(object), typeof(CircularAreaSeries2D));
	}
	public partial class CircularAxisY2D {
		public static readonly global::System.Windows.DependencyProperty AlwaysShowZeroLevelProperty = global::System.Windows.DependencyProperty.Register("AlwaysShowZeroLevel", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeGridAlignmentProperty = global::System.Windows.DependencyProperty.Register("DateTimeGridAlignment", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeMeasureUnitProperty = global::System.Windows.DependencyProperty.Register("DateTimeMeasureUnit", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeOptions", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty LogarithmicProperty = global::System.Windows.DependencyProperty.Register("Logarithmic", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty LogarithmicBaseProperty = global::System.Windows.DependencyProperty.Register("LogarithmicBase", typeof(double), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty RangeProperty = global::System.Windows.DependencyProperty.Register("Range", typeof(object), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty ThicknessProperty = global::System.Windows.DependencyProperty.Register("Thickness", typeof(int), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksCrossAxisProperty = global::System.Windows.DependencyProperty.Register("TickmarksCrossAxis", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksLengthProperty = global::System.Windows.DependencyProperty.Register("TickmarksLength", typeof(int), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorLengthProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorLength", typeof(int), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorThicknessProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorThickness", typeof(int), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksMinorVisibleProperty = global::System.Windows.DependencyProperty.Register("TickmarksMinorVisible", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksThicknessProperty = global::System.Windows.DependencyProperty.Register("TickmarksThickness", typeof(int), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty TickmarksVisibleProperty = global::System.Windows.DependencyProperty.Register("TickmarksVisible", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(CircularAxisY2D));
		public static readonly global::System.Windows.DependencyProperty WholeRangeProperty = global::System.Windows.DependencyProperty.Register("WholeRange", typeof(object), typeof(CircularAxisY2D));
	}
	public partial class CircularDiagram2D {
		public static readonly global::System.Windows.DependencyProperty AllowSeriesBitmapCachingProperty = global::System.Windows.DependencyProperty.Register("AllowSeriesBitmapCaching", typeof(bool), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty AxisItemsProperty = global::System.Windows.DependencyProperty.Register("AxisItems", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty DomainBorderBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBorderBrush", typeof(global::System.Windows.Media.Brush), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty DomainBorderGeometryProperty = global::System.Windows.DependencyProperty.Register("DomainBorderGeometry", typeof(global::System.Windows.Media.Geometry), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty DomainBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBrush", typeof(global::System.Windows.Media.Brush), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty DomainClipGeometryProperty = global::System.Windows.DependencyProperty.Register("DomainClipGeometry", typeof(global::System.Windows.Media.Geometry), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ElementsProperty = global::System.Windows.DependencyProperty.Register("Elements", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty LabelsResolveOverlappingMinIndentProperty = global::System.Windows.DependencyProperty.Register("LabelsResolveOverlappingMinIndent", typeof(int), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty RotationDirectionProperty = global::System.Windows.DependencyProperty.Register("RotationDirection", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SeriesItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesItems", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ShapeStyleProperty = global::System.Windows.DependencyProperty.Register("ShapeStyle", typeof(object), typeof(CircularDiagram2D));
		public static readonly global::System.Windows.DependencyProperty StartAngleProperty = global::System.Windows.DependencyProperty.Register("StartAngle", typeof(double), typeof(CircularDiagram2D));
	}
	public partial class CircularLineSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualLineStyleProperty = global::System.Windows.DependencyProperty.Register("ActualLineStyle", typeof(object), typeof(CircularLineSeries2D));
		public static readonly global::System.Windows.DependencyProperty ActualLineThicknessProperty = global::System.Windows.DependencyProperty.Register("ActualLineThickness", typeof(int), typeof(CircularLineSeries2D));
	}
	public partial class CircularRangeAreaSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualBorder1Property = global::System.Windows.DependencyProperty.Register("ActualBorder1", typeof(object), typeof(CircularRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty ActualBorder2Property = global::System.Windows.DependencyProperty.Register("ActualBorder2", typeof(object), typeof(CircularRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelKindProperty = global::System.Windows.DependencyProperty.Register("LabelKind", typeof(object), typeof(CircularRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty MaxValueAngleProperty = global::System.Windows.DependencyProperty.Register("MaxValueAngle", typeof(double), typeof(CircularRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty MinValueAngleProperty = global::System.Windows.DependencyProperty.Register("MinValueAngle", typeof(double), typeof(CircularRangeAreaSeries2D));
	}
	public partial class CircularSeries2D {
		public static readonly global::System.Windows.DependencyProperty AngleProperty = global::System.Windows.DependencyProperty.Register("Angle", typeof(double), typeof(CircularSeries2D));
	}
	public partial class ConstantLine {
		public static readonly global::System.Windows.DependencyProperty ActualLineStyleProperty = global::System.Windows.DependencyProperty.Register("ActualLineStyle", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty CheckableInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckableInLegend", typeof(bool), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty CheckedInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckedInLegend", typeof(bool), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty ElementTemplateProperty = global::System.Windows.DependencyProperty.Register("ElementTemplate", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty LegendProperty = global::System.Windows.DependencyProperty.Register("Legend", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty LegendMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendMarkerTemplate", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty LegendTextProperty = global::System.Windows.DependencyProperty.Register("LegendText", typeof(string), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty LineStyleProperty = global::System.Windows.DependencyProperty.Register("LineStyle", typeof(object), typeof(ConstantLine));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(ConstantLine));
	}
	public partial class CrosshairLinesRenderControl {
		public object LineItems { get { return GetValue(LineItemsProperty); } set { SetValue(LineItemsProperty, value); } }
	}
	public partial class CustomAxisLabel {
		public static readonly global::System.Windows.DependencyProperty GridLineVisibleProperty = global::System.Windows.DependencyProperty.Register("GridLineVisible", typeof(bool), typeof(CustomAxisLabel));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(CustomAxisLabel));
	}
	public partial class CustomLegendItem {
		public static readonly global::System.Windows.DependencyProperty MarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("MarkerTemplate", typeof(object), typeof(CustomLegendItem));
	}
	public partial class Diagram {
		public static readonly global::System.Windows.DependencyProperty AnnotationsProperty = global::System.Windows.DependencyProperty.Register("Annotations", typeof(object), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty CrosshairAxisLabelItemsProperty = global::System.Windows.DependencyProperty.Register("CrosshairAxisLabelItems", typeof(object), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelItems", typeof(object), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.Register("Series", typeof(object), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesDataMemberProperty = global::System.Windows.DependencyProperty.Register("SeriesDataMember", typeof(string), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesItemTemplateProperty = global::System.Windows.DependencyProperty.Register("SeriesItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("SeriesItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesItemsSourceProperty = global::System.Windows.DependencyProperty.Register("SeriesItemsSource", typeof(object), typeof(Diagram));
		public static readonly global::System.Windows.DependencyProperty SeriesTemplateProperty = global::System.Windows.DependencyProperty.Register("SeriesTemplate", typeof(object), typeof(Diagram));
	}
	public partial class Diagram3D {
		public static readonly global::System.Windows.DependencyProperty ContentTransformProperty = global::System.Windows.DependencyProperty.Register("ContentTransform", typeof(object), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollPercent", typeof(double), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty LightingProperty = global::System.Windows.DependencyProperty.Register("Lighting", typeof(object), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty NavigationOptionsProperty = global::System.Windows.DependencyProperty.Register("NavigationOptions", typeof(object), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty PerspectiveAngleProperty = global::System.Windows.DependencyProperty.Register("PerspectiveAngle", typeof(double), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty RuntimeRotationProperty = global::System.Windows.DependencyProperty.Register("RuntimeRotation", typeof(bool), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty RuntimeScrollingProperty = global::System.Windows.DependencyProperty.Register("RuntimeScrolling", typeof(bool), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty RuntimeZoomingProperty = global::System.Windows.DependencyProperty.Register("RuntimeZooming", typeof(bool), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollPercent", typeof(double), typeof(Diagram3D));
		public static readonly global::System.Windows.DependencyProperty ZoomPercentProperty = global::System.Windows.DependencyProperty.Register("ZoomPercent", typeof(double), typeof(Diagram3D));
	}
	public partial class FinancialSeries2D {
		public static readonly global::System.Windows.DependencyProperty CloseValueProperty = global::System.Windows.DependencyProperty.Register("CloseValue", typeof(double), typeof(FinancialSeries2D));
		public static readonly global::System.Windows.DependencyProperty HighValueProperty = global::System.Windows.DependencyProperty.Register("HighValue", typeof(double), typeof(FinancialSeries2D));
		public static readonly global::System.Windows.DependencyProperty LowValueProperty = global::System.Windows.DependencyProperty.Register("LowValue", typeof(double), typeof(FinancialSeries2D));
		public static readonly global::System.Windows.DependencyProperty OpenValueProperty = global::System.Windows.DependencyProperty.Register("OpenValue", typeof(double), typeof(FinancialSeries2D));
		public static readonly global::System.Windows.DependencyProperty ValueToDisplayProperty = global::System.Windows.DependencyProperty.Register("ValueToDisplay", typeof(object), typeof(FinancialSeries2D));
	}
	public partial class Indicator {
		public static readonly global::System.Windows.DependencyProperty AnimationProperty = global::System.Windows.DependencyProperty.Register("Animation", typeof(object), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty AnimationAutoStartModeProperty = global::System.Windows.DependencyProperty.Register("AnimationAutoStartMode", typeof(object), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty CheckableInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckableInLegend", typeof(bool), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty CheckedInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckedInLegend", typeof(bool), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty LegendProperty = global::System.Windows.DependencyProperty.Register("Legend", typeof(object), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty LegendMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendMarkerTemplate", typeof(global::System.Windows.DataTemplate), typeof(Indicator));
		public static readonly global::System.Windows.DependencyProperty LineStyleProperty = global::System.Windows.DependencyProperty.Register("LineStyle", typeof(object), typeof(Indicator));
	}
	public partial class Legend {
		public static readonly global::System.Windows.DependencyProperty CustomItemTemplateProperty = global::System.Windows.DependencyProperty.Register("CustomItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Legend));
		public global::System.Windows.DataTemplate CustomItemTemplate { get { return (global::System.Windows.DataTemplate)GetValue(CustomItemTemplateProperty); } set { SetValue(CustomItemTemplateProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CustomItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(Legend));
		public global::System.Windows.Controls.DataTemplateSelector CustomItemTemplateSelector { get { return (global::System.Windows.Controls.DataTemplateSelector)GetValue(CustomItemTemplateSelectorProperty); } set { SetValue(CustomItemTemplateSelectorProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomItemsProperty = global::System.Windows.DependencyProperty.Register("CustomItems", typeof(object), typeof(Legend));
		public static readonly global::System.Windows.DependencyProperty CustomItemsSourceProperty = global::System.Windows.DependencyProperty.Register("CustomItemsSource", typeof(object), typeof(Legend));
		public object CustomItemsSource { get { return GetValue(CustomItemsSourceProperty); } set { SetValue(CustomItemsSourceProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(Legend));
		public global::System.Windows.DataTemplate ItemTemplate { get { return (global::System.Windows.DataTemplate)GetValue(ItemTemplateProperty); } set { SetValue(ItemTemplateProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemsProperty = global::System.Windows.DependencyProperty.Register("Items", typeof(object), typeof(Legend));
		public object Items { get { return GetValue(ItemsProperty); } set { SetValue(ItemsProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemsPanelProperty = global::System.Windows.DependencyProperty.Register("ItemsPanel", typeof(global::System.Windows.Controls.ItemsPanelTemplate), typeof(Legend));
		public global::System.Windows.Controls.ItemsPanelTemplate ItemsPanel { get { return (global::System.Windows.Controls.ItemsPanelTemplate)GetValue(ItemsPanelProperty); } set { SetValue(ItemsPanelProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty UseCheckBoxesProperty = global::System.Windows.DependencyProperty.Register("UseCheckBoxes", typeof(bool), typeof(Legend));
		public bool UseCheckBoxes { get { return (bool)GetValue(UseCheckBoxesProperty); } set { SetValue(UseCheckBoxesProperty, value); } }
	}
	public partial class LineFullStackedSeries2D {
		public static readonly global::System.Windows.DependencyProperty PercentOptionsProperty = global::System.Windows.DependencyProperty.Register("PercentOptions", typeof(object), typeof(LineFullStackedSeries2D));
	}
	public partial class LineSeries2D {
		public static readonly global::System.Windows.DependencyProperty ActualLineStyleProperty = global::System.Windows.DependencyProperty.Register("ActualLineStyle", typeof(object), typeof(LineSeries2D));
		public static readonly global::System.Windows.DependencyProperty ActualLineThicknessProperty = global::System.Windows.DependencyProperty.Register("ActualLineThickness", typeof(int), typeof(LineSeries2D));
	}
	public partial class MarkerSeries2D {
		public static readonly global::System.Windows.DependencyProperty AngleProperty = global::System.Windows.DependencyProperty.Register("Angle", typeof(object), typeof(MarkerSeries2D));
	}
	public partial class MarkerSeries3D {
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(object), typeof(MarkerSeries3D));
		public static readonly global::System.Windows.DependencyProperty TransformProperty = global::System.Windows.DependencyProperty.Register("Transform", typeof(object), typeof(MarkerSeries3D));
	}
	public partial class Pane {
		public static readonly global::System.Windows.DependencyProperty AnnotationsProperty = global::System.Windows.DependencyProperty.Register("Annotations", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty AxisXScrollBarItemProperty = global::System.Windows.DependencyProperty.Register("AxisXScrollBarItem", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty AxisXScrollBarOptionsProperty = global::System.Windows.DependencyProperty.Register("AxisXScrollBarOptions", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty AxisYScrollBarItemProperty = global::System.Windows.DependencyProperty.Register("AxisYScrollBarItem", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty AxisYScrollBarOptionsProperty = global::System.Windows.DependencyProperty.Register("AxisYScrollBarOptions", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty ConstantLineBehindItemsProperty = global::System.Windows.DependencyProperty.Register("ConstantLineBehindItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty ConstantLineInFrontItemsProperty = global::System.Windows.DependencyProperty.Register("ConstantLineInFrontItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty ConstantLineTitleItemsProperty = global::System.Windows.DependencyProperty.Register("ConstantLineTitleItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty CrosshairArgumentBrushProperty = global::System.Windows.DependencyProperty.Register("CrosshairArgumentBrush", typeof(global::System.Windows.Media.Brush), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty CrosshairArgumentLineStyleProperty = global::System.Windows.DependencyProperty.Register("CrosshairArgumentLineStyle", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty CrosshairLinesGeometryProperty = global::System.Windows.DependencyProperty.Register("CrosshairLinesGeometry", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty CrosshairValueBrushProperty = global::System.Windows.DependencyProperty.Register("CrosshairValueBrush", typeof(global::System.Windows.Media.Brush), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty CrosshairValueLineStyleProperty = global::System.Windows.DependencyProperty.Register("CrosshairValueLineStyle", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty DomainBorderBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBorderBrush", typeof(global::System.Windows.Media.Brush), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty DomainBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBrush", typeof(global::System.Windows.Media.Brush), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty EnableAxisXNavigationProperty = global::System.Windows.DependencyProperty.Register("EnableAxisXNavigation", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty EnableAxisYNavigationProperty = global::System.Windows.DependencyProperty.Register("EnableAxisYNavigation", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty IndicatorItemsProperty = global::System.Windows.DependencyProperty.Register("IndicatorItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty IndicatorLabelItemsProperty = global::System.Windows.DependencyProperty.Register("IndicatorLabelItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty LegendsProperty = global::System.Windows.DependencyProperty.Register("Legends", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty MirrorHeightProperty = global::System.Windows.DependencyProperty.Register("MirrorHeight", typeof(double), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty PaneItemsProperty = global::System.Windows.DependencyProperty.Register("PaneItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty Pseudo3DPointItemsProperty = global::System.Windows.DependencyProperty.Register("Pseudo3DPointItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty SeriesItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty StripItemsProperty = global::System.Windows.DependencyProperty.Register("StripItems", typeof(object), typeof(Pane));
		public static readonly global::System.Windows.DependencyProperty TotalLabelItemsProperty = global::System.Windows.DependencyProperty.Register("TotalLabelItems", typeof(object), typeof(Pane));
	}
	public partial class PieSeries {
		public static readonly global::System.Windows.DependencyProperty ExplodedDistanceProperty = global::System.Windows.DependencyProperty.Register("ExplodedDistance", typeof(double), typeof(PieSeries));
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(object), typeof(PieSeries));
		public static readonly global::System.Windows.DependencyProperty OthersPointExplodedDistanceProperty = global::System.Windows.DependencyProperty.Register("OthersPointExplodedDistance", typeof(double), typeof(PieSeries));
		public static readonly global::System.Windows.DependencyProperty PercentOptionsProperty = global::System.Windows.DependencyProperty.Register("PercentOptions", typeof(object), typeof(PieSeries));
		public static readonly global::System.Windows.DependencyProperty SeriesTitleTextPatternProperty = global::System.Windows.DependencyProperty.Register("SeriesTitleTextPattern", typeof(string), typeof(PieSeries));
		public static readonly global::System.Windows.DependencyProperty TitlesProperty = global::System.Windows.DependencyProperty.Register("Titles", typeof(object), typeof(PieSeries));
	}
	public partial class PieSeries3D {
		public static readonly global::System.Windows.DependencyProperty DepthTransformProperty = global::System.Windows.DependencyProperty.Register("DepthTransform", typeof(double), typeof(PieSeries3D));
	}
	public partial class PieTotalLabel {
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(object), typeof(PieTotalLabel));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(PieTotalLabel));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(PieTotalLabel));
		public static readonly global::System.Windows.DependencyProperty DonutHoleDiameterProperty = global::System.Windows.DependencyProperty.Register("DonutHoleDiameter", typeof(double), typeof(PieTotalLabel));
	}
	public partial class Range {
		public static readonly global::System.Windows.DependencyProperty AutoSideMarginsProperty = global::System.Windows.DependencyProperty.Register("AutoSideMargins", typeof(bool), typeof(Range));
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(object), typeof(Range));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(object), typeof(Range));
		public static readonly global::System.Windows.DependencyProperty SideMarginsValueProperty = global::System.Windows.DependencyProperty.Register("SideMarginsValue", typeof(double), typeof(Range));
	}
	public partial class RangeBarSeries2D {
		public static readonly global::System.Windows.DependencyProperty DateTimeValue2Property = global::System.Windows.DependencyProperty.Register("DateTimeValue2", typeof(global::System.DateTime), typeof(RangeBarSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelKindProperty = global::System.Windows.DependencyProperty.Register("LabelKind", typeof(object), typeof(RangeBarSeries2D));
		public static readonly global::System.Windows.DependencyProperty Value2Property = global::System.Windows.DependencyProperty.Register("Value2", typeof(double), typeof(RangeBarSeries2D));
	}
	public partial class Series {
		public static readonly global::System.Windows.DependencyProperty ActualLabelProperty = global::System.Windows.DependencyProperty.Register("ActualLabel", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty AnimationAutoStartModeProperty = global::System.Windows.DependencyProperty.Register("AnimationAutoStartMode", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("ArgumentDataMember", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ArgumentScaleTypeProperty = global::System.Windows.DependencyProperty.Register("ArgumentScaleType", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty CheckableInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckableInLegend", typeof(bool), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty CheckedInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckedInLegend", typeof(bool), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ColorDataMemberProperty = global::System.Windows.DependencyProperty.Register("ColorDataMember", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ColorizerProperty = global::System.Windows.DependencyProperty.Register("Colorizer", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty DataFiltersProperty = global::System.Windows.DependencyProperty.Register("DataFilters", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty DataFiltersConjunctionModeProperty = global::System.Windows.DependencyProperty.Register("DataFiltersConjunctionMode", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty DisplayNameProperty = global::System.Windows.DependencyProperty.Register("DisplayName", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty FilterStringProperty = global::System.Windows.DependencyProperty.Register("FilterString", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LabelProperty = global::System.Windows.DependencyProperty.Register("Label", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LabelsVisibilityProperty = global::System.Windows.DependencyProperty.Register("LabelsVisibility", typeof(bool), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LegendProperty = global::System.Windows.DependencyProperty.Register("Legend", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LegendMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendMarkerTemplate", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LegendPointOptionsProperty = global::System.Windows.DependencyProperty.Register("LegendPointOptions", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty LegendTextPatternProperty = global::System.Windows.DependencyProperty.Register("LegendTextPattern", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty PointOptionsProperty = global::System.Windows.DependencyProperty.Register("PointOptions", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty PointsProperty = global::System.Windows.DependencyProperty.Register("Points", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ShowInLegendProperty = global::System.Windows.DependencyProperty.Register("ShowInLegend", typeof(bool), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipEnabledProperty = global::System.Windows.DependencyProperty.Register("ToolTipEnabled", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipHintProperty = global::System.Windows.DependencyProperty.Register("ToolTipHint", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipHintDataMemberProperty = global::System.Windows.DependencyProperty.Register("ToolTipHintDataMember", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipPointPatternProperty = global::System.Windows.DependencyProperty.Register("ToolTipPointPattern", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipPointTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipPointTemplate", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipSeriesPatternProperty = global::System.Windows.DependencyProperty.Register("ToolTipSeriesPattern", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ToolTipSeriesTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipSeriesTemplate", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty TopNOptionsProperty = global::System.Windows.DependencyProperty.Register("TopNOptions", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ValueDataMemberProperty = global::System.Windows.DependencyProperty.Register("ValueDataMember", typeof(string), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty ValueScaleTypeProperty = global::System.Windows.DependencyProperty.Register("ValueScaleType", typeof(object), typeof(Series));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(Series));
	}
	public partial class SeriesLabel {
		public static readonly global::System.Windows.DependencyProperty ConnectorThicknessProperty = global::System.Windows.DependencyProperty.Register("ConnectorThickness", typeof(int), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty ConnectorVisibleProperty = global::System.Windows.DependencyProperty.Register("ConnectorVisible", typeof(bool), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty IndentProperty = global::System.Windows.DependencyProperty.Register("Indent", typeof(int), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty ItemsProperty = global::System.Windows.DependencyProperty.Register("Items", typeof(object), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty RenderModeProperty = global::System.Windows.DependencyProperty.Register("RenderMode", typeof(object), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty ResolveOverlappingModeProperty = global::System.Windows.DependencyProperty.Register("ResolveOverlappingMode", typeof(object), typeof(SeriesLabel));
		public static readonly global::System.Windows.DependencyProperty TextOrientationProperty = global::System.Windows.DependencyProperty.Register("TextOrientation", typeof(object), typeof(SeriesLabel));
	}
	public partial class SimpleDiagram2D {
		public static readonly global::System.Windows.DependencyProperty DimensionProperty = global::System.Windows.DependencyProperty.Register("Dimension", typeof(int), typeof(SimpleDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ElementsProperty = global::System.Windows.DependencyProperty.Register("Elements", typeof(object), typeof(SimpleDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ItemsProperty = global::System.Windows.DependencyProperty.Register("Items", typeof(object), typeof(SimpleDiagram2D));
		public static readonly global::System.Windows.DependencyProperty LayoutDirectionProperty = global::System.Windows.DependencyProperty.Register("LayoutDirection", typeof(object), typeof(SimpleDiagram2D));
	}
	public partial class StackedBarTotalLabel {
		public static readonly global::System.Windows.DependencyProperty ConnectorThicknessProperty = global::System.Windows.DependencyProperty.Register("ConnectorThickness", typeof(int), typeof(StackedBarTotalLabel));
		public static readonly global::System.Windows.DependencyProperty ConnectorVisibleProperty = global::System.Windows.DependencyProperty.Register("ConnectorVisible", typeof(bool), typeof(StackedBarTotalLabel));
		public static readonly global::System.Windows.DependencyProperty IndentProperty = global::System.Windows.DependencyProperty.Register("Indent", typeof(int), typeof(StackedBarTotalLabel));
		public static readonly global::System.Windows.DependencyProperty ResolveOverlappingModeProperty = global::System.Windows.DependencyProperty.Register("ResolveOverlappingMode", typeof(object), typeof(StackedBarTotalLabel));
		public static readonly global::System.Windows.DependencyProperty TextPatternProperty = global::System.Windows.DependencyProperty.Register("TextPattern", typeof(string), typeof(StackedBarTotalLabel));
		public static readonly global::System.Windows.RoutedEvent CustomizeEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Customize", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(StackedBarTotalLabel));
	}
	public partial class Strip {
		public static readonly global::System.Windows.DependencyProperty AxisLabelTextProperty = global::System.Windows.DependencyProperty.Register("AxisLabelText", typeof(string), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty BorderColorProperty = global::System.Windows.DependencyProperty.Register("BorderColor", typeof(global::System.Windows.Media.Color), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(global::System.Windows.Media.Brush), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty CheckableInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckableInLegend", typeof(bool), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty CheckedInLegendProperty = global::System.Windows.DependencyProperty.Register("CheckedInLegend", typeof(bool), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty LegendProperty = global::System.Windows.DependencyProperty.Register("Legend", typeof(object), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty LegendMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendMarkerTemplate", typeof(global::System.Windows.DataTemplate), typeof(Strip));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(Strip));
	}
	public partial class Title {
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(object), typeof(Title));
	}
	public partial class TitleBase {
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TitleBase));
	}
	public partial class WorkTimeRule {
		public static readonly global::System.Windows.DependencyProperty DateProperty = global::System.Windows.DependencyProperty.Register("Date", typeof(object), typeof(WorkTimeRule));
		public static readonly global::System.Windows.DependencyProperty WeekdaysProperty = global::System.Windows.DependencyProperty.Register("Weekdays", typeof(object), typeof(WorkTimeRule));
		public static readonly global::System.Windows.DependencyProperty WorkIntervalsProperty = global::System.Windows.DependencyProperty.Register("WorkIntervals", typeof(object), typeof(WorkTimeRule));
	}
	public partial class XYDiagram2D {
		public static readonly global::System.Windows.DependencyProperty ActualPanesProperty = global::System.Windows.DependencyProperty.Register("ActualPanes", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty AllowSeriesBitmapCachingProperty = global::System.Windows.DependencyProperty.Register("AllowSeriesBitmapCaching", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty BarDistanceProperty = global::System.Windows.DependencyProperty.Register("BarDistance", typeof(double), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty BarDistanceFixedProperty = global::System.Windows.DependencyProperty.Register("BarDistanceFixed", typeof(int), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairBorderBrushProperty = global::System.Windows.DependencyProperty.Register("CrosshairBorderBrush", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairEmptySeriesLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairEmptySeriesLabelTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairPopupBackgroundProperty = global::System.Windows.DependencyProperty.Register("CrosshairPopupBackground", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelForegroundProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelForeground", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty DependentAxesYRangeProperty = global::System.Windows.DependencyProperty.Register("DependentAxesYRange", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.Register("ElementType", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty ElementsProperty = global::System.Windows.DependencyProperty.Register("Elements", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty EnableAxisXNavigationProperty = global::System.Windows.DependencyProperty.Register("EnableAxisXNavigation", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty EnableAxisYNavigationProperty = global::System.Windows.DependencyProperty.Register("EnableAxisYNavigation", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty EqualBarWidthProperty = global::System.Windows.DependencyProperty.Register("EqualBarWidth", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorAxisYProperty = global::System.Windows.DependencyProperty.Register("IndicatorAxisY", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorPaneProperty = global::System.Windows.DependencyProperty.Register("IndicatorPane", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty InvertedStepProperty = global::System.Windows.DependencyProperty.Register("InvertedStep", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty LabelsResolveOverlappingMinIndentProperty = global::System.Windows.DependencyProperty.Register("LabelsResolveOverlappingMinIndent", typeof(int), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty NavigationOptionsProperty = global::System.Windows.DependencyProperty.Register("NavigationOptions", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PaneItemTemplateProperty = global::System.Windows.DependencyProperty.Register("PaneItemTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PaneItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PaneItemTemplateSelector", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PaneItemsSourceProperty = global::System.Windows.DependencyProperty.Register("PaneItemsSource", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PaneOrientationProperty = global::System.Windows.DependencyProperty.Register("PaneOrientation", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PanesProperty = global::System.Windows.DependencyProperty.Register("Panes", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty PanesPanelProperty = global::System.Windows.DependencyProperty.Register("PanesPanel", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty RotatedProperty = global::System.Windows.DependencyProperty.Register("Rotated", typeof(bool), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxesXProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxesX", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxesYProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxesY", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisXItemTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisXItemTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisXItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisXItemTemplateSelector", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisXItemsSourceProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisXItemsSource", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisYItemTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisYItemTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisYItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisYItemTemplateSelector", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SecondaryAxisYItemsSourceProperty = global::System.Windows.DependencyProperty.Register("SecondaryAxisYItemsSource", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SelectionTemplateProperty = global::System.Windows.DependencyProperty.Register("SelectionTemplate", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SeriesAxisXProperty = global::System.Windows.DependencyProperty.Register("SeriesAxisX", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SeriesAxisYProperty = global::System.Windows.DependencyProperty.Register("SeriesAxisY", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.DependencyProperty SeriesPaneProperty = global::System.Windows.DependencyProperty.Register("SeriesPane", typeof(object), typeof(XYDiagram2D));
		public static readonly global::System.Windows.RoutedEvent ScrollEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Scroll", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(XYDiagram2D));
		public static readonly global::System.Windows.RoutedEvent ZoomEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Zoom", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(XYDiagram2D));
	}
	public partial class XYDiagram3D {
		public static readonly global::System.Windows.DependencyProperty AxisXProperty = global::System.Windows.DependencyProperty.Register("AxisX", typeof(object), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty AxisYProperty = global::System.Windows.DependencyProperty.Register("AxisY", typeof(object), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty BarDistanceProperty = global::System.Windows.DependencyProperty.Register("BarDistance", typeof(double), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty BarDistanceFixedProperty = global::System.Windows.DependencyProperty.Register("BarDistanceFixed", typeof(int), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty DomainBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBrush", typeof(global::System.Windows.Media.Brush), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty EqualBarWidthProperty = global::System.Windows.DependencyProperty.Register("EqualBarWidth", typeof(bool), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty HeightToWidthRatioProperty = global::System.Windows.DependencyProperty.Register("HeightToWidthRatio", typeof(double), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty MaterialProperty = global::System.Windows.DependencyProperty.Register("Material", typeof(object), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty PlaneDepthFixedProperty = global::System.Windows.DependencyProperty.Register("PlaneDepthFixed", typeof(int), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty SeriesDistanceProperty = global::System.Windows.DependencyProperty.Register("SeriesDistance", typeof(double), typeof(XYDiagram3D));
		public static readonly global::System.Windows.DependencyProperty SeriesPaddingProperty = global::System.Windows.DependencyProperty.Register("SeriesPadding", typeof(double), typeof(XYDiagram3D));
	}
	public partial class XYSeries {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(XYSeries));
		public static readonly global::System.Windows.DependencyProperty CustomAggregateFunctionProperty = global::System.Windows.DependencyProperty.Register("CustomAggregateFunction", typeof(object), typeof(XYSeries));
	}
	public partial class XYSeries2D {
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairLabelTemplate", typeof(object), typeof(XYSeries2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorItemTemplateProperty = global::System.Windows.DependencyProperty.Register("IndicatorItemTemplate", typeof(object), typeof(XYSeries2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("IndicatorItemTemplateSelector", typeof(object), typeof(XYSeries2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorItemsSourceProperty = global::System.Windows.DependencyProperty.Register("IndicatorItemsSource", typeof(object), typeof(XYSeries2D));
		public static readonly global::System.Windows.DependencyProperty IndicatorsProperty = global::System.Windows.DependencyProperty.Register("Indicators", typeof(object), typeof(XYSeries2D));
	}
}
namespace DevExpress.Xpf.Core {
	public partial class DXExpander {
		public bool AllowTracksRevealing { get { return (bool)GetValue(AllowTracksRevealingProperty); } set { SetValue(AllowTracksRevealingProperty, value); } }
		public double AnimationProgress { get { return (double)GetValue(AnimationProgressProperty); } set { SetValue(AnimationProgressProperty, value); } }
		public object CollapseStoryboard { get { return GetValue(CollapseStoryboardProperty); } set { SetValue(CollapseStoryboardProperty, value); } }
		public bool Collapsing { get { return (bool)GetValue(CollapsingProperty); } set { SetValue(CollapsingProperty, value); } }
		public double Duration { get { return (double)GetValue(DurationProperty); } set { SetValue(DurationProperty, value); } }
		public object ExpandStoryboard { get { return GetValue(ExpandStoryboardProperty); } set { SetValue(ExpandStoryboardProperty, value); } }
		public bool Expanding { get { return (bool)GetValue(ExpandingProperty); } set { SetValue(ExpandingProperty, value); } }
		public object HorizontalExpand { get { return GetValue(HorizontalExpandProperty); } set { SetValue(HorizontalExpandProperty, value); } }
		public bool IsExpanded { get { return (bool)GetValue(IsExpandedProperty); } set { SetValue(IsExpandedProperty, value); } }
		public bool StretchChild { get { return (bool)GetValue(StretchChildProperty); } set { SetValue(StretchChildProperty, value); } }
		public bool TracksRevealing { get { return (bool)GetValue(TracksRevealingProperty); } set { SetValue(TracksRevealingProperty, value); } }
		public object VerticalExpand { get { return GetValue(VerticalExpandProperty); } set { SetValue(VerticalExpandProperty, value); } }
		public static readonly global::System.Windows.RoutedEvent AllowAddingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AllowAdding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DXExpander));
	}
}
namespace DevExpress.Xpf.Core.Native {
	public partial class DependencyObjectExtensions {
		public static readonly global::System.Windows.DependencyProperty DataContextProperty = global::System.Windows.DependencyProperty.Register("DataContext", typeof(object), typeof(DependencyObjectExtensions));
	}
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Native {
	public partial class PasswordRequestDialog {
		public object EditValue { get { return GetValue(EditValueProperty); } set { SetValue(EditValueProperty, value); } }
		public global::System.Windows.DataTemplate OpenFileDialogServiceTemplate { get { return (global::System.Windows.DataTemplate)GetValue(OpenFileDialogServiceTemplateProperty); } set { SetValue(OpenFileDialogServiceTemplateProperty, value); } }
	}
	public partial class WizardTitle {
		public string Title { get { return (string)GetValue(TitleProperty); } set { SetValue(TitleProperty, value); } }
	}
}
namespace DevExpress.Xpf.DataAccess.Native.Editors {
	public partial class QueryBuilderDiagramControl {
		public object View { get { return GetValue(ViewProperty); } set { SetValue(ViewProperty, value); } }
	}
	public partial class QueryBuilderFilterControl {
		public object EditValue { get { return GetValue(EditValueProperty); } set { SetValue(EditValueProperty, value); } }
	}
	public partial class QueryBuilderParametersEditor {
		public object GetPreviewData { get { return GetValue(GetPreviewDataProperty); } set { SetValue(GetPreviewDataProperty, value); } }
		public global::System.Windows.DataTemplate MessageBoxServiceTemplate { get { return (global::System.Windows.DataTemplate)GetValue(MessageBoxServiceTemplateProperty); } set { SetValue(MessageBoxServiceTemplateProperty, value); } }
		public object ParameterService { get { return GetValue(ParameterServiceProperty); } set { SetValue(ParameterServiceProperty, value); } }
		public object Parameters { get { return GetValue(ParametersProperty); } set { SetValue(ParametersProperty, value); } }
		public global::System.Windows.DataTemplate PreviewTemplate { get { return (global::System.Windows.DataTemplate)GetValue(PreviewTemplateProperty); } set { SetValue(PreviewTemplateProperty, value); } }
		public object SelectedParameter { get { return GetValue(SelectedParameterProperty); } set { SetValue(SelectedParameterProperty, value); } }
		public bool UseLegacyExpressionEditor { get { return (bool)GetValue(UseLegacyExpressionEditorProperty); } set { SetValue(UseLegacyExpressionEditorProperty, value); } }
	}
	public partial class QueryParameterEditor {
		public object EditValue { get { return GetValue(EditValueProperty); } set { SetValue(EditValueProperty, value); } }
	}
	public partial class ReportParameterEditor {
		public object EditValue { get { return GetValue(EditValueProperty); } set { SetValue(EditValueProperty, value); } }
	}
	public partial class ReportParameterEditor2 {
		public object Parameter { get { return GetValue(ParameterProperty); } set { SetValue(ParameterProperty, value); } }
	}
}
namespace DevExpress.Xpf.DataAccess.QueryBuilder {
	public partial class DiagramQueryBuilderView {
		public object Connectors { get { return GetValue(ConnectorsProperty); } set { SetValue(ConnectorsProperty, value); } }
		public object Items { get { return GetValue(ItemsProperty); } set { SetValue(ItemsProperty, value); } }
	}
	public partial class QueryBuilderViewBase {
		public object QueryBuilderViewModel { get { return GetValue(QueryBuilderViewModelProperty); } set { SetValue(QueryBuilderViewModelProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram {
	public partial class ConnectorPreviewAdornerBase {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty ContentBackgroundProperty = global::System.Windows.DependencyProperty.Register("ContentBackground", typeof(object), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty ContentPositionProperty = global::System.Windows.DependencyProperty.Register("ContentPosition", typeof(global::System.Windows.Point), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty ShapeProperty = global::System.Windows.DependencyProperty.Register("Shape", typeof(object), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty StrokeProperty = global::System.Windows.DependencyProperty.Register("Stroke", typeof(object), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty StrokeDashArrayProperty = global::System.Windows.DependencyProperty.Register("StrokeDashArray", typeof(object), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty StrokeThicknessProperty = global::System.Windows.DependencyProperty.Register("StrokeThickness", typeof(global::System.Double), typeof(ConnectorPreviewAdornerBase));
		public static readonly global::System.Windows.DependencyProperty TextDecorationsProperty = global::System.Windows.DependencyProperty.Register("TextDecorations", typeof(global::System.Windows.TextDecorationCollection), typeof(ConnectorPreviewAdornerBase));
	}
}
namespace DevExpress.Xpf.Docking {
	public partial class BaseLayoutItem {
		public static readonly global::System.Windows.DependencyProperty ActualCaptionProperty = global::System.Windows.DependencyProperty.Register("ActualCaption", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualCaptionWidthProperty = global::System.Windows.DependencyProperty.Register("ActualCaptionWidth", typeof(double), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualMarginProperty = global::System.Windows.DependencyProperty.Register("ActualMargin", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualMaxSizeProperty = global::System.Windows.DependencyProperty.Register("ActualMaxSize", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualMinSizeProperty = global::System.Windows.DependencyProperty.Register("ActualMinSize", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualPaddingProperty = global::System.Windows.DependencyProperty.Register("ActualPadding", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ActualTabCaptionProperty = global::System.Windows.DependencyProperty.Register("ActualTabCaption", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowActivateProperty = global::System.Windows.DependencyProperty.Register("AllowActivate", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowCloseProperty = global::System.Windows.DependencyProperty.Register("AllowClose", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowContextMenuProperty = global::System.Windows.DependencyProperty.Register("AllowContextMenu", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowDockProperty = global::System.Windows.DependencyProperty.Register("AllowDock", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowDockToCurrentItemProperty = global::System.Windows.DependencyProperty.Register("AllowDockToCurrentItem", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowDragProperty = global::System.Windows.DependencyProperty.Register("AllowDrag", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowFloatProperty = global::System.Windows.DependencyProperty.Register("AllowFloat", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowHideProperty = global::System.Windows.DependencyProperty.Register("AllowHide", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowMaximizeProperty = global::System.Windows.DependencyProperty.Register("AllowMaximize", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowMinimizeProperty = global::System.Windows.DependencyProperty.Register("AllowMinimize", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowMoveProperty = global::System.Windows.DependencyProperty.Register("AllowMove", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowRenameProperty = global::System.Windows.DependencyProperty.Register("AllowRename", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowRestoreProperty = global::System.Windows.DependencyProperty.Register("AllowRestore", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowSelectionProperty = global::System.Windows.DependencyProperty.Register("AllowSelection", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AllowSizingProperty = global::System.Windows.DependencyProperty.Register("AllowSizing", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty AppearanceProperty = global::System.Windows.DependencyProperty.Register("Appearance", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty BindableNameProperty = global::System.Windows.DependencyProperty.Register("BindableName", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionAlignModeProperty = global::System.Windows.DependencyProperty.Register("CaptionAlignMode", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionFormatProperty = global::System.Windows.DependencyProperty.Register("CaptionFormat", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("CaptionHorizontalAlignment", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionImageProperty = global::System.Windows.DependencyProperty.Register("CaptionImage", typeof(global::System.Windows.Media.ImageSource), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionImageLocationProperty = global::System.Windows.DependencyProperty.Register("CaptionImageLocation", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionLocationProperty = global::System.Windows.DependencyProperty.Register("CaptionLocation", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionTemplateProperty = global::System.Windows.DependencyProperty.Register("CaptionTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CaptionTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("CaptionVerticalAlignment", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CaptionWidthProperty = global::System.Windows.DependencyProperty.Register("CaptionWidth", typeof(double), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CloseCommandProperty = global::System.Windows.DependencyProperty.Register("CloseCommand", typeof(global::System.Windows.Input.ICommand), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CloseCommandParameterProperty = global::System.Windows.DependencyProperty.Register("CloseCommandParameter", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ClosedProperty = global::System.Windows.DependencyProperty.Register("Closed", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ClosingBehaviorProperty = global::System.Windows.DependencyProperty.Register("ClosingBehavior", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ControlBoxContentProperty = global::System.Windows.DependencyProperty.Register("ControlBoxContent", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ControlBoxContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ControlBoxContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty CustomizationCaptionProperty = global::System.Windows.DependencyProperty.Register("CustomizationCaption", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty DescriptionProperty = global::System.Windows.DependencyProperty.Register("Description", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty DesiredCaptionWidthProperty = global::System.Windows.DependencyProperty.Register("DesiredCaptionWidth", typeof(double), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty FloatOnDoubleClickProperty = global::System.Windows.DependencyProperty.Register("FloatOnDoubleClick", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty FloatSizeProperty = global::System.Windows.DependencyProperty.Register("FloatSize", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty FooterDescriptionProperty = global::System.Windows.DependencyProperty.Register("FooterDescription", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HasCaptionProperty = global::System.Windows.DependencyProperty.Register("HasCaption", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HasCaptionTemplateProperty = global::System.Windows.DependencyProperty.Register("HasCaptionTemplate", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HasDesiredCaptionWidthProperty = global::System.Windows.DependencyProperty.Register("HasDesiredCaptionWidth", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HasImageProperty = global::System.Windows.DependencyProperty.Register("HasImage", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HasTabCaptionProperty = global::System.Windows.DependencyProperty.Register("HasTabCaption", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HeaderBarContainerControlAllowDropProperty = global::System.Windows.DependencyProperty.Register("HeaderBarContainerControlAllowDrop", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty HeaderBarContainerControlNameProperty = global::System.Windows.DependencyProperty.Register("HeaderBarContainerControlName", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ImageToTextDistanceProperty = global::System.Windows.DependencyProperty.Register("ImageToTextDistance", typeof(double), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsActiveProperty = global::System.Windows.DependencyProperty.Register("IsActive", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsCaptionImageVisibleProperty = global::System.Windows.DependencyProperty.Register("IsCaptionImageVisible", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsCaptionVisibleProperty = global::System.Windows.DependencyProperty.Register("IsCaptionVisible", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsCloseButtonVisibleProperty = global::System.Windows.DependencyProperty.Register("IsCloseButtonVisible", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsClosedProperty = global::System.Windows.DependencyProperty.Register("IsClosed", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsControlBoxVisibleProperty = global::System.Windows.DependencyProperty.Register("IsControlBoxVisible", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsControlItemsHostProperty = global::System.Windows.DependencyProperty.Register("IsControlItemsHost", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsFloatingRootItemProperty = global::System.Windows.DependencyProperty.Register("IsFloatingRootItem", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsHiddenProperty = global::System.Windows.DependencyProperty.Register("IsHidden", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsSelectedItemProperty = global::System.Windows.DependencyProperty.Register("IsSelectedItem", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty IsTabPageProperty = global::System.Windows.DependencyProperty.Register("IsTabPage", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ItemHeightProperty = global::System.Windows.DependencyProperty.Register("ItemHeight", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ItemWidthProperty = global::System.Windows.DependencyProperty.Register("ItemWidth", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty LayoutSizeProperty = global::System.Windows.DependencyProperty.Register("LayoutSize", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ShowCaptionProperty = global::System.Windows.DependencyProperty.Register("ShowCaption", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ShowCaptionImageProperty = global::System.Windows.DependencyProperty.Register("ShowCaptionImage", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ShowCloseButtonProperty = global::System.Windows.DependencyProperty.Register("ShowCloseButton", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty ShowControlBoxProperty = global::System.Windows.DependencyProperty.Register("ShowControlBox", typeof(bool), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TabCaptionProperty = global::System.Windows.DependencyProperty.Register("TabCaption", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TabCaptionFormatProperty = global::System.Windows.DependencyProperty.Register("TabCaptionFormat", typeof(string), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TabCaptionHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("TabCaptionHorizontalAlignment", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TabCaptionVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("TabCaptionVerticalAlignment", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TabCaptionWidthProperty = global::System.Windows.DependencyProperty.Register("TabCaptionWidth", typeof(double), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TextTrimmingProperty = global::System.Windows.DependencyProperty.Register("TextTrimming", typeof(object), typeof(BaseLayoutItem));
		public static readonly global::System.Windows.DependencyProperty TextWrappingProperty = global::System.Windows.DependencyProperty.Register("TextWrapping", typeof(object), typeof(BaseLayoutItem));
	}
	public partial class DocumentGroup {
		public static readonly global::System.Windows.DependencyProperty ClosePageButtonShowModeProperty = global::System.Windows.DependencyProperty.Register("ClosePageButtonShowMode", typeof(object), typeof(DocumentGroup));
		public static readonly global::System.Windows.DependencyProperty MDIStyleProperty = global::System.Windows.DependencyProperty.Register("MDIStyle", typeof(object), typeof(DocumentGroup));
		public static readonly global::System.Windows.DependencyProperty PinLocationProperty = global::System.Windows.DependencyProperty.Register("PinLocation", typeof(object), typeof(DocumentGroup));
		public static readonly global::System.Windows.DependencyProperty PinnedProperty = global::System.Windows.DependencyProperty.Register("Pinned", typeof(object), typeof(DocumentGroup));
		public static readonly global::System.Windows.DependencyProperty ShowPinButtonProperty = global::System.Windows.DependencyProperty.Register("ShowPinButton", typeof(object), typeof(DocumentGroup));
		public static readonly global::System.Windows.DependencyProperty ShowWhenEmptyProperty = global::System.Windows.DependencyProperty.Register("ShowWhenEmpty", typeof(object), typeof(DocumentGroup));
	}
	public partial class FloatGroup {
		public static readonly global::System.Windows.DependencyProperty BorderStyleProperty = global::System.Windows.DependencyProperty.Register("BorderStyle", typeof(object), typeof(FloatGroup));
		public static readonly global::System.Windows.DependencyProperty FloatLocationProperty = global::System.Windows.DependencyProperty.Register("FloatLocation", typeof(object), typeof(FloatGroup));
		public static readonly global::System.Windows.DependencyProperty FloatStateProperty = global::System.Windows.DependencyProperty.Register("FloatState", typeof(object), typeof(FloatGroup));
		public static readonly global::System.Windows.DependencyProperty IsMaximizedProperty = global::System.Windows.DependencyProperty.Register("IsMaximized", typeof(object), typeof(FloatGroup));
		public static readonly global::System.Windows.DependencyProperty IsOpenProperty = global::System.Windows.DependencyProperty.Register("IsOpen", typeof(object), typeof(FloatGroup));
		public static readonly global::System.Windows.DependencyProperty SizeToContentProperty = global::System.Windows.DependencyProperty.Register("SizeToContent", typeof(object), typeof(FloatGroup));
	}
	public partial class LayoutControlItem {
		public static readonly global::System.Windows.DependencyProperty ActualCaptionMarginProperty = global::System.Windows.DependencyProperty.Register("ActualCaptionMargin", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty CaptionToControlDistanceProperty = global::System.Windows.DependencyProperty.Register("CaptionToControlDistance", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty ContentPresenterProperty = global::System.Windows.DependencyProperty.Register("ContentPresenter", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty ControlHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ControlHorizontalAlignment", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty ControlVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ControlVerticalAlignment", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty HasControlProperty = global::System.Windows.DependencyProperty.Register("HasControl", typeof(object), typeof(LayoutControlItem));
		public static readonly global::System.Windows.DependencyProperty ShowControlProperty = global::System.Windows.DependencyProperty.Register("ShowControl", typeof(object), typeof(LayoutControlItem));
	}
	public partial class LayoutGroup {
		public static readonly global::System.Windows.DependencyProperty ActualDockItemIntervalProperty = global::System.Windows.DependencyProperty.Register("ActualDockItemInterval", typeof(global::System.Double), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ActualGroupTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ActualLayoutGroupIntervalProperty = global::System.Windows.DependencyProperty.Register("ActualLayoutGroupInterval", typeof(global::System.Double), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ActualLayoutItemIntervalProperty = global::System.Windows.DependencyProperty.Register("ActualLayoutItemInterval", typeof(global::System.Double), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty AllowExpandProperty = global::System.Windows.DependencyProperty.Register("AllowExpand", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty AllowSplittersProperty = global::System.Windows.DependencyProperty.Register("AllowSplitters", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty AutoScrollOnOverflowProperty = global::System.Windows.DependencyProperty.Register("AutoScrollOnOverflow", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty CaptionOrientationProperty = global::System.Windows.DependencyProperty.Register("CaptionOrientation", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ControlItemsHostProperty = global::System.Windows.DependencyProperty.Register("ControlItemsHost", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty DestroyContentOnTabSwitchingProperty = global::System.Windows.DependencyProperty.Register("DestroyContentOnTabSwitching", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty DestroyOnClosingChildrenProperty = global::System.Windows.DependencyProperty.Register("DestroyOnClosingChildren", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty DockItemIntervalProperty = global::System.Windows.DependencyProperty.Register("DockItemInterval", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ExpandedProperty = global::System.Windows.DependencyProperty.Register("Expanded", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty FixedMultiLineTabHeadersProperty = global::System.Windows.DependencyProperty.Register("FixedMultiLineTabHeaders", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty GroupBorderStyleProperty = global::System.Windows.DependencyProperty.Register("GroupBorderStyle", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty GroupTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupTemplate", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty GroupTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupTemplateSelector", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty HasAccentProperty = global::System.Windows.DependencyProperty.Register("HasAccent", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty HasSingleItemProperty = global::System.Windows.DependencyProperty.Register("HasSingleItem", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty HasVisibleItemsProperty = global::System.Windows.DependencyProperty.Register("HasVisibleItems", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty IsAnimatedProperty = global::System.Windows.DependencyProperty.Register("IsAnimated", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.Register("IsExpanded", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty IsLayoutRootProperty = global::System.Windows.DependencyProperty.Register("IsLayoutRoot", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty IsSplittersEnabledProperty = global::System.Windows.DependencyProperty.Register("IsSplittersEnabled", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemCaptionTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemCaptionTemplate", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemCaptionTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemCaptionTemplateSelector", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemContentTemplate", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemContentTemplateSelector", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemStyleProperty = global::System.Windows.DependencyProperty.Register("ItemStyle", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemsAppearanceProperty = global::System.Windows.DependencyProperty.Register("ItemsAppearance", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty LastChildFillProperty = global::System.Windows.DependencyProperty.Register("LastChildFill", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty LayoutGroupIntervalProperty = global::System.Windows.DependencyProperty.Register("LayoutGroupInterval", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty LayoutItemIntervalProperty = global::System.Windows.DependencyProperty.Register("LayoutItemInterval", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty SelectedTabIndexProperty = global::System.Windows.DependencyProperty.Register("SelectedTabIndex", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty SelectionOnTabRemovalProperty = global::System.Windows.DependencyProperty.Register("SelectionOnTabRemoval", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty ShowTabHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowTabHeaders", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabContentCacheModeProperty = global::System.Windows.DependencyProperty.Register("TabContentCacheMode", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderCanScrollNextProperty = global::System.Windows.DependencyProperty.Register("TabHeaderCanScrollNext", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderCanScrollPrevProperty = global::System.Windows.DependencyProperty.Register("TabHeaderCanScrollPrev", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderHasScrollProperty = global::System.Windows.DependencyProperty.Register("TabHeaderHasScroll", typeof(global::System.Boolean), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderLayoutTypeProperty = global::System.Windows.DependencyProperty.Register("TabHeaderLayoutType", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderMaxScrollIndexProperty = global::System.Windows.DependencyProperty.Register("TabHeaderMaxScrollIndex", typeof(global::System.Int32), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeaderScrollIndexProperty = global::System.Windows.DependencyProperty.Register("TabHeaderScrollIndex", typeof(global::System.Int32), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabHeadersAutoFillProperty = global::System.Windows.DependencyProperty.Register("TabHeadersAutoFill", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabItemContainerStyleProperty = global::System.Windows.DependencyProperty.Register("TabItemContainerStyle", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty TabItemContainerStyleSelectorProperty = global::System.Windows.DependencyProperty.Register("TabItemContainerStyleSelector", typeof(object), typeof(LayoutGroup));
		public static readonly global::System.Windows.DependencyProperty VisiblePagesCountProperty = global::System.Windows.DependencyProperty.Register("VisiblePagesCount", typeof(global::System.Int32), typeof(LayoutGroup));
		public static readonly global::System.Windows.RoutedEvent SelectedItemChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectedItemChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(LayoutGroup));
	}
}
namespace DevExpress.Xpf.Editors {
	public partial class BaseEdit {
		public static readonly global::System.Windows.DependencyProperty ActualBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualBorderTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ActualEditorControlTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualEditorControlTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty AllowNullInputProperty = global::System.Windows.DependencyProperty.Register("AllowNullInput", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty AllowUpdateTextBlockWhenPrintingProperty = global::System.Windows.DependencyProperty.Register("AllowUpdateTextBlockWhenPrinting", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty = global::System.Windows.DependencyProperty.Register("AllowUpdateTwoWayBoundPropertiesOnSynchronization", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty BorderTemplateProperty = global::System.Windows.DependencyProperty.Register("BorderTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty CausesValidationProperty = global::System.Windows.DependencyProperty.Register("CausesValidation", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty DisableExcessiveUpdatesInInplaceInactiveModeProperty = global::System.Windows.DependencyProperty.Register("DisableExcessiveUpdatesInInplaceInactiveMode", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty DisplayTemplateProperty = global::System.Windows.DependencyProperty.Register("DisplayTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty DisplayTextProperty = global::System.Windows.DependencyProperty.Register("DisplayText", typeof(string), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty DisplayTextConverterProperty = global::System.Windows.DependencyProperty.Register("DisplayTextConverter", typeof(global::System.Windows.Data.IValueConverter), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditModeProperty = global::System.Windows.DependencyProperty.Register("EditMode", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditTemplateProperty = global::System.Windows.DependencyProperty.Register("EditTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditValueConverterProperty = global::System.Windows.DependencyProperty.Register("EditValueConverter", typeof(global::System.Windows.Data.IValueConverter), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditValuePostDelayProperty = global::System.Windows.DependencyProperty.Register("EditValuePostDelay", typeof(int), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditValuePostModeProperty = global::System.Windows.DependencyProperty.Register("EditValuePostMode", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditValueTypeProperty = global::System.Windows.DependencyProperty.Register("EditValueType", typeof(global::System.Type), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ErrorToolTipContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ErrorToolTipContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty HasValidationErrorProperty = global::System.Windows.DependencyProperty.Register("HasValidationError", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty InputTextToEditValueConverterProperty = global::System.Windows.DependencyProperty.Register("InputTextToEditValueConverter", typeof(global::System.Windows.Data.IValueConverter), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty InvalidValueBehaviorProperty = global::System.Windows.DependencyProperty.Register("InvalidValueBehavior", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty IsEditorActiveProperty = global::System.Windows.DependencyProperty.Register("IsEditorActive", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty IsNullTextVisibleProperty = global::System.Windows.DependencyProperty.Register("IsNullTextVisible", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty IsPrintingModeProperty = global::System.Windows.DependencyProperty.Register("IsPrintingMode", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty NullTextProperty = global::System.Windows.DependencyProperty.Register("NullText", typeof(string), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty NullValueProperty = global::System.Windows.DependencyProperty.Register("NullValue", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty = global::System.Windows.DependencyProperty.Register("ShouldDisableExcessiveUpdatesInInplaceInactiveMode", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowBorderInInplaceModeProperty = global::System.Windows.DependencyProperty.Register("ShowBorderInInplaceMode", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowErrorProperty = global::System.Windows.DependencyProperty.Register("ShowError", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowErrorToolTipProperty = global::System.Windows.DependencyProperty.Register("ShowErrorToolTip", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowNullTextProperty = global::System.Windows.DependencyProperty.Register("ShowNullText", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowNullTextForEmptyValueProperty = global::System.Windows.DependencyProperty.Register("ShowNullTextForEmptyValue", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty StyleSettingsProperty = global::System.Windows.DependencyProperty.Register("StyleSettings", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty TrimmedTextToolTipContentTemplateProperty = global::System.Windows.DependencyProperty.Register("TrimmedTextToolTipContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ValidateOnEnterKeyPressedProperty = global::System.Windows.DependencyProperty.Register("ValidateOnEnterKeyPressed", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ValidateOnTextInputProperty = global::System.Windows.DependencyProperty.Register("ValidateOnTextInput", typeof(bool), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ValidationErrorProperty = global::System.Windows.DependencyProperty.Register("ValidationError", typeof(object), typeof(BaseEdit));
		public static readonly global::System.Windows.DependencyProperty ValidationErrorTemplateProperty = global::System.Windows.DependencyProperty.Register("ValidationErrorTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseEdit));
		public static readonly global::System.Windows.RoutedEvent CustomDisplayTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomDisplayText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(BaseEdit));
		public static readonly global::System.Windows.RoutedEvent EditValueChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EditValueChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(BaseEdit));
		public static readonly global::System.Windows.RoutedEvent EditValueChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EditValueChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(BaseEdit));
		public static readonly global::System.Windows.RoutedEvent EditorActivatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EditorActivated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(BaseEdit));
		public static readonly global::System.Windows.RoutedEvent ValidateEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Validate", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(BaseEdit));
	}
	public partial class BrushEditBase {
		public object BrushType { get { return GetValue(BrushTypeProperty); } set { SetValue(BrushTypeProperty, value); } }
	}
	public partial class BrushTypeSelectorControl {
		public object BrushType { get { return GetValue(BrushTypeProperty); } set { SetValue(BrushTypeProperty, value); } }
	}
	public partial class ButtonEdit {
		public static readonly global::System.Windows.DependencyProperty ActualShowLeftButtonsProperty = global::System.Windows.DependencyProperty.Register("ActualShowLeftButtons", typeof(bool), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ActualShowRightButtonsProperty = global::System.Windows.DependencyProperty.Register("ActualShowRightButtons", typeof(bool), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty AllowDefaultButtonProperty = global::System.Windows.DependencyProperty.Register("AllowDefaultButton", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ButtonTemplateProperty = global::System.Windows.DependencyProperty.Register("ButtonTemplate", typeof(global::System.Windows.DataTemplate), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ButtonTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ButtonTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ButtonsProperty = global::System.Windows.DependencyProperty.Register("Buttons", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ButtonsSourceProperty = global::System.Windows.DependencyProperty.Register("ButtonsSource", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty IsTextEditableProperty = global::System.Windows.DependencyProperty.Register("IsTextEditable", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty LeftButtonsProperty = global::System.Windows.DependencyProperty.Register("LeftButtons", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty NullValueButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("NullValueButtonPlacement", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty RightButtonsProperty = global::System.Windows.DependencyProperty.Register("RightButtons", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ShowEditorButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowEditorButtons", typeof(bool), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty ShowTextProperty = global::System.Windows.DependencyProperty.Register("ShowText", typeof(bool), typeof(ButtonEdit));
		public static readonly global::System.Windows.DependencyProperty SortedButtonsProperty = global::System.Windows.DependencyProperty.Register("SortedButtons", typeof(object), typeof(ButtonEdit));
		public static readonly global::System.Windows.RoutedEvent DefaultButtonClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DefaultButtonClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ButtonEdit));
	}
	public partial class ComboBoxEdit {
		public static readonly global::System.Windows.DependencyProperty ScrollUnitProperty = global::System.Windows.DependencyProperty.Register("ScrollUnit", typeof(global::System.Windows.Controls.ScrollUnit), typeof(ComboBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ShowCustomItemsProperty = global::System.Windows.DependencyProperty.Register("ShowCustomItems", typeof(object), typeof(ComboBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ShowPopupIfItemsSourceEmptyProperty = global::System.Windows.DependencyProperty.Register("ShowPopupIfItemsSourceEmpty", typeof(bool), typeof(ComboBoxEdit));
	}
	public partial class ListBoxEdit {
		public static readonly global::System.Windows.DependencyProperty AllowCollectionViewProperty = global::System.Windows.DependencyProperty.Register("AllowCollectionView", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty AllowItemHighlightingProperty = global::System.Windows.DependencyProperty.Register("AllowItemHighlighting", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty AllowLiveDataShapingProperty = global::System.Windows.DependencyProperty.Register("AllowLiveDataShaping", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty AllowRejectUnknownValuesProperty = global::System.Windows.DependencyProperty.Register("AllowRejectUnknownValues", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty DisplayMemberProperty = global::System.Windows.DependencyProperty.Register("DisplayMember", typeof(string), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty IncrementalSearchProperty = global::System.Windows.DependencyProperty.Register("IncrementalSearch", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty IsAsyncOperationInProgressProperty = global::System.Windows.DependencyProperty.Register("IsAsyncOperationInProgress", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty IsSynchronizedWithCurrentItemProperty = global::System.Windows.DependencyProperty.Register("IsSynchronizedWithCurrentItem", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ItemContainerStyleProperty = global::System.Windows.DependencyProperty.Register("ItemContainerStyle", typeof(global::System.Windows.Style), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ItemsPanelProperty = global::System.Windows.DependencyProperty.Register("ItemsPanel", typeof(global::System.Windows.Controls.ItemsPanelTemplate), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ScrollUnitProperty = global::System.Windows.DependencyProperty.Register("ScrollUnit", typeof(global::System.Windows.Controls.ScrollUnit), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SelectItemWithNullValueProperty = global::System.Windows.DependencyProperty.Register("SelectItemWithNullValue", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SelectedIndexProperty = global::System.Windows.DependencyProperty.Register("SelectedIndex", typeof(int), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(object), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(global::System.Windows.Controls.SelectionMode), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ShowCustomItemsProperty = global::System.Windows.DependencyProperty.Register("ShowCustomItems", typeof(object), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ShowWaitIndicatorProperty = global::System.Windows.DependencyProperty.Register("ShowWaitIndicator", typeof(bool), typeof(ListBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ValueMemberProperty = global::System.Windows.DependencyProperty.Register("ValueMember", typeof(string), typeof(ListBoxEdit));
		public static readonly global::System.Windows.RoutedEvent SelectedIndexChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectedIndexChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ListBoxEdit));
	}
	public partial class LookUpEditBase {
		public static readonly global::System.Windows.DependencyProperty AddNewButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("AddNewButtonPlacement", typeof(object), typeof(LookUpEditBase));
		public object AddNewButtonPlacement { get { return GetValue(AddNewButtonPlacementProperty); } set { SetValue(AddNewButtonPlacementProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AllowCollectionViewProperty = global::System.Windows.DependencyProperty.Register("AllowCollectionView", typeof(bool), typeof(LookUpEditBase));
		public bool AllowCollectionView { get { return (bool)GetValue(AllowCollectionViewProperty); } set { SetValue(AllowCollectionViewProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AllowItemHighlightingProperty = global::System.Windows.DependencyProperty.Register("AllowItemHighlighting", typeof(bool), typeof(LookUpEditBase));
		public bool AllowItemHighlighting { get { return (bool)GetValue(AllowItemHighlightingProperty); } set { SetValue(AllowItemHighlightingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AllowLiveDataShapingProperty = global::System.Windows.DependencyProperty.Register("AllowLiveDataShaping", typeof(bool), typeof(LookUpEditBase));
		public bool AllowLiveDataShaping { get { return (bool)GetValue(AllowLiveDataShapingProperty); } set { SetValue(AllowLiveDataShapingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AllowRejectUnknownValuesProperty = global::System.Windows.DependencyProperty.Register("AllowRejectUnknownValues", typeof(bool), typeof(LookUpEditBase));
		public bool AllowRejectUnknownValues { get { return (bool)GetValue(AllowRejectUnknownValuesProperty); } set { SetValue(AllowRejectUnknownValuesProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ApplyItemTemplateToSelectedItemProperty = global::System.Windows.DependencyProperty.Register("ApplyItemTemplateToSelectedItem", typeof(bool), typeof(LookUpEditBase));
		public bool ApplyItemTemplateToSelectedItem { get { return (bool)GetValue(ApplyItemTemplateToSelectedItemProperty); } set { SetValue(ApplyItemTemplateToSelectedItemProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AssignNullValueOnClearingEditTextProperty = global::System.Windows.DependencyProperty.Register("AssignNullValueOnClearingEditText", typeof(bool), typeof(LookUpEditBase));
		public bool AssignNullValueOnClearingEditText { get { return (bool)GetValue(AssignNullValueOnClearingEditTextProperty); } set { SetValue(AssignNullValueOnClearingEditTextProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AutoCompleteProperty = global::System.Windows.DependencyProperty.Register("AutoComplete", typeof(bool), typeof(LookUpEditBase));
		public bool AutoComplete { get { return (bool)GetValue(AutoCompleteProperty); } set { SetValue(AutoCompleteProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AutoSearchTextProperty = global::System.Windows.DependencyProperty.Register("AutoSearchText", typeof(string), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty ClearSelectionOnBackspaceProperty = global::System.Windows.DependencyProperty.Register("ClearSelectionOnBackspace", typeof(bool), typeof(LookUpEditBase));
		public bool ClearSelectionOnBackspace { get { return (bool)GetValue(ClearSelectionOnBackspaceProperty); } set { SetValue(ClearSelectionOnBackspaceProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty DisplayMemberProperty = global::System.Windows.DependencyProperty.Register("DisplayMember", typeof(string), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty FilterConditionProperty = global::System.Windows.DependencyProperty.Register("FilterCondition", typeof(object), typeof(LookUpEditBase));
		public object FilterCondition { get { return GetValue(FilterConditionProperty); } set { SetValue(FilterConditionProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(LookUpEditBase));
		public object FilterCriteria { get { return GetValue(FilterCriteriaProperty); } set { SetValue(FilterCriteriaProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FindButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("FindButtonPlacement", typeof(object), typeof(LookUpEditBase));
		public object FindButtonPlacement { get { return GetValue(FindButtonPlacementProperty); } set { SetValue(FindButtonPlacementProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FindModeProperty = global::System.Windows.DependencyProperty.Register("FindMode", typeof(object), typeof(LookUpEditBase));
		public object FindMode { get { return GetValue(FindModeProperty); } set { SetValue(FindModeProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ImmediatePopupProperty = global::System.Windows.DependencyProperty.Register("ImmediatePopup", typeof(bool), typeof(LookUpEditBase));
		public bool ImmediatePopup { get { return (bool)GetValue(ImmediatePopupProperty); } set { SetValue(ImmediatePopupProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IncrementalFilteringProperty = global::System.Windows.DependencyProperty.Register("IncrementalFiltering", typeof(object), typeof(LookUpEditBase));
		public object IncrementalFiltering { get { return GetValue(IncrementalFilteringProperty); } set { SetValue(IncrementalFilteringProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IncrementalSearchProperty = global::System.Windows.DependencyProperty.Register("IncrementalSearch", typeof(bool), typeof(LookUpEditBase));
		public bool IncrementalSearch { get { return (bool)GetValue(IncrementalSearchProperty); } set { SetValue(IncrementalSearchProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IsAsyncOperationInProgressProperty = global::System.Windows.DependencyProperty.Register("IsAsyncOperationInProgress", typeof(bool), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty IsCaseSensitiveFilterProperty = global::System.Windows.DependencyProperty.Register("IsCaseSensitiveFilter", typeof(bool), typeof(LookUpEditBase));
		public bool IsCaseSensitiveFilter { get { return (bool)GetValue(IsCaseSensitiveFilterProperty); } set { SetValue(IsCaseSensitiveFilterProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IsCaseSensitiveSearchProperty = global::System.Windows.DependencyProperty.Register("IsCaseSensitiveSearch", typeof(bool), typeof(LookUpEditBase));
		public bool IsCaseSensitiveSearch { get { return (bool)GetValue(IsCaseSensitiveSearchProperty); } set { SetValue(IsCaseSensitiveSearchProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IsSynchronizedWithCurrentItemProperty = global::System.Windows.DependencyProperty.Register("IsSynchronizedWithCurrentItem", typeof(bool), typeof(LookUpEditBase));
		public bool IsSynchronizedWithCurrentItem { get { return (bool)GetValue(IsSynchronizedWithCurrentItemProperty); } set { SetValue(IsSynchronizedWithCurrentItemProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty IsTokenModeProperty = global::System.Windows.DependencyProperty.Register("IsTokenMode", typeof(bool), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty ItemContainerStyleProperty = global::System.Windows.DependencyProperty.Register("ItemContainerStyle", typeof(global::System.Windows.Style), typeof(LookUpEditBase));
		public global::System.Windows.Style ItemContainerStyle { get { return (global::System.Windows.Style)GetValue(ItemContainerStyleProperty); } set { SetValue(ItemContainerStyleProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(LookUpEditBase));
		public global::System.Windows.DataTemplate ItemTemplate { get { return (global::System.Windows.DataTemplate)GetValue(ItemTemplateProperty); } set { SetValue(ItemTemplateProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(LookUpEditBase));
		public global::System.Windows.Controls.DataTemplateSelector ItemTemplateSelector { get { return (global::System.Windows.Controls.DataTemplateSelector)GetValue(ItemTemplateSelectorProperty); } set { SetValue(ItemTemplateSelectorProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ItemsPanelProperty = global::System.Windows.DependencyProperty.Register("ItemsPanel", typeof(global::System.Windows.Controls.ItemsPanelTemplate), typeof(LookUpEditBase));
		public global::System.Windows.Controls.ItemsPanelTemplate ItemsPanel { get { return (global::System.Windows.Controls.ItemsPanelTemplate)GetValue(ItemsPanelProperty); } set { SetValue(ItemsPanelProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty PopupContentSelectionChangedProperty = global::System.Windows.DependencyProperty.Register("PopupContentSelectionChanged", typeof(object), typeof(LookUpEditBase));
		public object PopupContentSelectionChanged { get { return GetValue(PopupContentSelectionChangedProperty); } set { SetValue(PopupContentSelectionChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ProcessNewValueProperty = global::System.Windows.DependencyProperty.Register("ProcessNewValue", typeof(object), typeof(LookUpEditBase));
		public object ProcessNewValue { get { return GetValue(ProcessNewValueProperty); } set { SetValue(ProcessNewValueProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectAllOnAcceptPopupProperty = global::System.Windows.DependencyProperty.Register("SelectAllOnAcceptPopup", typeof(object), typeof(LookUpEditBase));
		public object SelectAllOnAcceptPopup { get { return GetValue(SelectAllOnAcceptPopupProperty); } set { SetValue(SelectAllOnAcceptPopupProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectItemWithNullValueProperty = global::System.Windows.DependencyProperty.Register("SelectItemWithNullValue", typeof(bool), typeof(LookUpEditBase));
		public bool SelectItemWithNullValue { get { return (bool)GetValue(SelectItemWithNullValueProperty); } set { SetValue(SelectItemWithNullValueProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectedIndexProperty = global::System.Windows.DependencyProperty.Register("SelectedIndex", typeof(int), typeof(LookUpEditBase));
		public int SelectedIndex { get { return (int)GetValue(SelectedIndexProperty); } set { SetValue(SelectedIndexProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectedIndexChangedProperty = global::System.Windows.DependencyProperty.Register("SelectedIndexChanged", typeof(object), typeof(LookUpEditBase));
		public object SelectedIndexChanged { get { return GetValue(SelectedIndexChangedProperty); } set { SetValue(SelectedIndexChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(LookUpEditBase));
		public object SelectedItem { get { return GetValue(SelectedItemProperty); } set { SetValue(SelectedItemProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectedItemValueProperty = global::System.Windows.DependencyProperty.Register("SelectedItemValue", typeof(object), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(object), typeof(LookUpEditBase));
		public static readonly global::System.Windows.DependencyProperty SeparatorStringProperty = global::System.Windows.DependencyProperty.Register("SeparatorString", typeof(string), typeof(LookUpEditBase));
		public string SeparatorString { get { return (string)GetValue(SeparatorStringProperty); } set { SetValue(SeparatorStringProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ShowEditorWaitIndicatorProperty = global::System.Windows.DependencyProperty.Register("ShowEditorWaitIndicator", typeof(bool), typeof(LookUpEditBase));
		public bool ShowEditorWaitIndicator { get { return (bool)GetValue(ShowEditorWaitIndicatorProperty); } set { SetValue(ShowEditorWaitIndicatorProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ShowPopupWaitIndicatorProperty = global::System.Windows.DependencyProperty.Register("ShowPopupWaitIndicator", typeof(bool), typeof(LookUpEditBase));
		public bool ShowPopupWaitIndicator { get { return (bool)GetValue(ShowPopupWaitIndicatorProperty); } set { SetValue(ShowPopupWaitIndicatorProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ValueMemberProperty = global::System.Windows.DependencyProperty.Register("ValueMember", typeof(string), typeof(LookUpEditBase));
		public static readonly global::System.Windows.RoutedEvent PopupContentSelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupContentSelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(LookUpEditBase));
		public static readonly global::System.Windows.RoutedEvent ProcessNewValueEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ProcessNewValue", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(LookUpEditBase));
		public static readonly global::System.Windows.RoutedEvent SelectedIndexChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectedIndexChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(LookUpEditBase));
	}
	public partial class PopupBaseEdit {
		public static readonly global::System.Windows.DependencyProperty ActualPopupHeightProperty = global::System.Windows.DependencyProperty.Register("ActualPopupHeight", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty ActualPopupMinWidthProperty = global::System.Windows.DependencyProperty.Register("ActualPopupMinWidth", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty ActualPopupWidthProperty = global::System.Windows.DependencyProperty.Register("ActualPopupWidth", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty AllowRecreatePopupContentProperty = global::System.Windows.DependencyProperty.Register("AllowRecreatePopupContent", typeof(bool), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty ClosePopupOnClickModeProperty = global::System.Windows.DependencyProperty.Register("ClosePopupOnClickMode", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty FocusPopupOnOpenProperty = global::System.Windows.DependencyProperty.Register("FocusPopupOnOpen", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty IgnorePopupSizeConstraintsProperty = global::System.Windows.DependencyProperty.Register("IgnorePopupSizeConstraints", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty IsPopupOpenProperty = global::System.Windows.DependencyProperty.Register("IsPopupOpen", typeof(bool), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupBottomAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupBottomAreaTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupContentContainerTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupContentContainerTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupContentTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupContentTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupFooterButtonsProperty = global::System.Windows.DependencyProperty.Register("PopupFooterButtons", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupHeightProperty = global::System.Windows.DependencyProperty.Register("PopupHeight", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupMaxHeightProperty = global::System.Windows.DependencyProperty.Register("PopupMaxHeight", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupMaxWidthProperty = global::System.Windows.DependencyProperty.Register("PopupMaxWidth", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupMinHeightProperty = global::System.Windows.DependencyProperty.Register("PopupMinHeight", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupMinWidthProperty = global::System.Windows.DependencyProperty.Register("PopupMinWidth", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupTopAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupTopAreaTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty PopupWidthProperty = global::System.Windows.DependencyProperty.Register("PopupWidth", typeof(double), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty ShowSizeGripProperty = global::System.Windows.DependencyProperty.Register("ShowSizeGrip", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.DependencyProperty StaysPopupOpenProperty = global::System.Windows.DependencyProperty.Register("StaysPopupOpen", typeof(object), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.RoutedEvent PopupClosedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupClosed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.RoutedEvent PopupClosingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupClosing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.RoutedEvent PopupOpenedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupOpened", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PopupBaseEdit));
		public static readonly global::System.Windows.RoutedEvent PopupOpeningEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupOpening", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PopupBaseEdit));
	}
	public partial class TextEdit {
		public static readonly global::System.Windows.DependencyProperty AllowSpinOnMouseWheelProperty = global::System.Windows.DependencyProperty.Register("AllowSpinOnMouseWheel", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty CharacterCasingProperty = global::System.Windows.DependencyProperty.Register("CharacterCasing", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty HighlightedTextProperty = global::System.Windows.DependencyProperty.Register("HighlightedText", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty HighlightedTextCriteriaProperty = global::System.Windows.DependencyProperty.Register("HighlightedTextCriteria", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskProperty = global::System.Windows.DependencyProperty.Register("Mask", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskAutoCompleteProperty = global::System.Windows.DependencyProperty.Register("MaskAutoComplete", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskBeepOnErrorProperty = global::System.Windows.DependencyProperty.Register("MaskBeepOnError", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskCultureProperty = global::System.Windows.DependencyProperty.Register("MaskCulture", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskIgnoreBlankProperty = global::System.Windows.DependencyProperty.Register("MaskIgnoreBlank", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskPlaceHolderProperty = global::System.Windows.DependencyProperty.Register("MaskPlaceHolder", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskSaveLiteralProperty = global::System.Windows.DependencyProperty.Register("MaskSaveLiteral", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskShowPlaceHoldersProperty = global::System.Windows.DependencyProperty.Register("MaskShowPlaceHolders", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskTypeProperty = global::System.Windows.DependencyProperty.Register("MaskType", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty MaskUseAsDisplayFormatProperty = global::System.Windows.DependencyProperty.Register("MaskUseAsDisplayFormat", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.DependencyProperty TextDecorationsProperty = global::System.Windows.DependencyProperty.Register("TextDecorations", typeof(object), typeof(TextEdit));
		public static readonly global::System.Windows.RoutedEvent SpinEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Spin", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TextEdit));
	}
	public partial class TextEditBase {
		public static readonly global::System.Windows.DependencyProperty AcceptsReturnProperty = global::System.Windows.DependencyProperty.Register("AcceptsReturn", typeof(global::System.Boolean), typeof(TextEditBase));
		public global::System.Boolean AcceptsReturn { get { return (global::System.Boolean)GetValue(AcceptsReturnProperty); } set { SetValue(AcceptsReturnProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AcceptsTabProperty = global::System.Windows.DependencyProperty.Register("AcceptsTab", typeof(global::System.Boolean), typeof(TextEditBase));
		public global::System.Boolean AcceptsTab { get { return (global::System.Boolean)GetValue(AcceptsTabProperty); } set { SetValue(AcceptsTabProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty EditNonEditableTemplateProperty = global::System.Windows.DependencyProperty.Register("EditNonEditableTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(TextEditBase));
		public global::System.Windows.Controls.ControlTemplate EditNonEditableTemplate { get { return (global::System.Windows.Controls.ControlTemplate)GetValue(EditNonEditableTemplateProperty); } set { SetValue(EditNonEditableTemplateProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollBarVisibility", typeof(object), typeof(TextEditBase));
		public object HorizontalScrollBarVisibility { get { return GetValue(HorizontalScrollBarVisibilityProperty); } set { SetValue(HorizontalScrollBarVisibilityProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty MaxLengthProperty = global::System.Windows.DependencyProperty.Register("MaxLength", typeof(global::System.Int32), typeof(TextEditBase));
		public global::System.Int32 MaxLength { get { return (global::System.Int32)GetValue(MaxLengthProperty); } set { SetValue(MaxLengthProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty NullTextForegroundProperty = global::System.Windows.DependencyProperty.Register("NullTextForeground", typeof(global::System.Windows.Media.Brush), typeof(TextEditBase));
		public global::System.Windows.Media.Brush NullTextForeground { get { return (global::System.Windows.Media.Brush)GetValue(NullTextForegroundProperty); } set { SetValue(NullTextForegroundProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty PrintTextWrappingProperty = global::System.Windows.DependencyProperty.Register("PrintTextWrapping", typeof(object), typeof(TextEditBase));
		public object PrintTextWrapping { get { return GetValue(PrintTextWrappingProperty); } set { SetValue(PrintTextWrappingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectAllOnGotFocusProperty = global::System.Windows.DependencyProperty.Register("SelectAllOnGotFocus", typeof(global::System.Boolean), typeof(TextEditBase));
		public global::System.Boolean SelectAllOnGotFocus { get { return (global::System.Boolean)GetValue(SelectAllOnGotFocusProperty); } set { SetValue(SelectAllOnGotFocusProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty SelectAllOnMouseUpProperty = global::System.Windows.DependencyProperty.Register("SelectAllOnMouseUp", typeof(global::System.Boolean), typeof(TextEditBase));
		public global::System.Boolean SelectAllOnMouseUp { get { return (global::System.Boolean)GetValue(SelectAllOnMouseUpProperty); } set { SetValue(SelectAllOnMouseUpProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty ShowTooltipForTrimmedTextProperty = global::System.Windows.DependencyProperty.Register("ShowTooltipForTrimmedText", typeof(global::System.Boolean), typeof(TextEditBase));
		public global::System.Boolean ShowTooltipForTrimmedText { get { return (global::System.Boolean)GetValue(ShowTooltipForTrimmedTextProperty); } set { SetValue(ShowTooltipForTrimmedTextProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(global::System.String), typeof(TextEditBase));
		public global::System.String Text { get { return (global::System.String)GetValue(TextProperty); } set { SetValue(TextProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty TextTrimmingProperty = global::System.Windows.DependencyProperty.Register("TextTrimming", typeof(object), typeof(TextEditBase));
		public object TextTrimming { get { return GetValue(TextTrimmingProperty); } set { SetValue(TextTrimmingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty TextWrappingProperty = global::System.Windows.DependencyProperty.Register("TextWrapping", typeof(object), typeof(TextEditBase));
		public object TextWrapping { get { return GetValue(TextWrappingProperty); } set { SetValue(TextWrappingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBarVisibility", typeof(object), typeof(TextEditBase));
		public object VerticalScrollBarVisibility { get { return GetValue(VerticalScrollBarVisibilityProperty); } set { SetValue(VerticalScrollBarVisibilityProperty, value); } }
	}
}
namespace DevExpress.Xpf.Editors.Internal {
	public partial class BrushPicker {
		public object Brush { get { return GetValue(BrushProperty); } set { SetValue(BrushProperty, value); } }
		public object BrushType { get { return GetValue(BrushTypeProperty); } set { SetValue(BrushTypeProperty, value); } }
		public object EditMode { get { return GetValue(EditModeProperty); } set { SetValue(EditModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Editors.Settings {
	public partial class BaseEditSettings {
		public static readonly global::System.Windows.DependencyProperty AllowNullInputProperty = global::System.Windows.DependencyProperty.Register("AllowNullInput", typeof(bool), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty DisableExcessiveUpdatesInInplaceInactiveModeProperty = global::System.Windows.DependencyProperty.Register("DisableExcessiveUpdatesInInplaceInactiveMode", typeof(object), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty DisplayTextConverterProperty = global::System.Windows.DependencyProperty.Register("DisplayTextConverter", typeof(global::System.Windows.Data.IValueConverter), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty FlowDirectionProperty = global::System.Windows.DependencyProperty.Register("FlowDirection", typeof(global::System.Windows.FlowDirection), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty HorizontalContentAlignmentProperty = global::System.Windows.DependencyProperty.Register("HorizontalContentAlignment", typeof(global::DevExpress.Xpf.Editors.Settings.EditSettingsHorizontalAlignment), typeof(BaseEditSettings), new global::System.Windows.PropertyMetadata(global::DevExpress.Xpf.Editors.Settings.EditSettingsHorizontalAlignment.Default));
		public static readonly global::System.Windows.DependencyProperty MaxWidthProperty = global::System.Windows.DependencyProperty.Register("MaxWidth", typeof(double), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty NullTextProperty = global::System.Windows.DependencyProperty.Register("NullText", typeof(string), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty NullValueProperty = global::System.Windows.DependencyProperty.Register("NullValue", typeof(object), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty = global::System.Windows.DependencyProperty.Register("ShouldDisableExcessiveUpdatesInInplaceInactiveMode", typeof(bool), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowNullTextProperty = global::System.Windows.DependencyProperty.Register("ShowNullText", typeof(bool), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowNullTextForEmptyValueProperty = global::System.Windows.DependencyProperty.Register("ShowNullTextForEmptyValue", typeof(bool), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty StyleSettingsProperty = global::System.Windows.DependencyProperty.Register("StyleSettings", typeof(object), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty ValidationErrorTemplateProperty = global::System.Windows.DependencyProperty.Register("ValidationErrorTemplate", typeof(global::System.Windows.DataTemplate), typeof(BaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty VerticalContentAlignmentProperty = global::System.Windows.DependencyProperty.Register("VerticalContentAlignment", typeof(global::System.Windows.VerticalAlignment), typeof(BaseEditSettings));
	}
	public partial class ProgressBarEditSettings {
		public static readonly global::System.Windows.DependencyProperty ContentDisplayModeProperty = global::System.Windows.DependencyProperty.Register("ContentDisplayMode", typeof(object), typeof(ProgressBarEditSettings));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(ProgressBarEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsPercentProperty = global::System.Windows.DependencyProperty.Register("IsPercent", typeof(object), typeof(ProgressBarEditSettings));
	}
	public partial class SparklineStyleSettings {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty EndPointBrushProperty = global::System.Windows.DependencyProperty.Register("EndPointBrush", typeof(object), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightEndPointProperty = global::System.Windows.DependencyProperty.Register("HighlightEndPoint", typeof(bool), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightMaxPointProperty = global::System.Windows.DependencyProperty.Register("HighlightMaxPoint", typeof(bool), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightMinPointProperty = global::System.Windows.DependencyProperty.Register("HighlightMinPoint", typeof(bool), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightStartPointProperty = global::System.Windows.DependencyProperty.Register("HighlightStartPoint", typeof(bool), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MaxPointBrushProperty = global::System.Windows.DependencyProperty.Register("MaxPointBrush", typeof(object), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MinPointBrushProperty = global::System.Windows.DependencyProperty.Register("MinPointBrush", typeof(object), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty NegativePointBrushProperty = global::System.Windows.DependencyProperty.Register("NegativePointBrush", typeof(object), typeof(SparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty StartPointBrushProperty = global::System.Windows.DependencyProperty.Register("StartPointBrush", typeof(object), typeof(SparklineStyleSettings));
	}
	public partial class TextEditSettings {
		public static readonly global::System.Windows.DependencyProperty AcceptsReturnProperty = global::System.Windows.DependencyProperty.Register("AcceptsReturn", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty AllowSpinOnMouseWheelProperty = global::System.Windows.DependencyProperty.Register("AllowSpinOnMouseWheel", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty CharacterCasingProperty = global::System.Windows.DependencyProperty.Register("CharacterCasing", typeof(global::System.Windows.Controls.CharacterCasing), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty EditNonEditableTemplateProperty = global::System.Windows.DependencyProperty.Register("EditNonEditableTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightedTextProperty = global::System.Windows.DependencyProperty.Register("HighlightedText", typeof(string), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightedTextCriteriaProperty = global::System.Windows.DependencyProperty.Register("HighlightedTextCriteria", typeof(object), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskProperty = global::System.Windows.DependencyProperty.Register("Mask", typeof(string), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskAutoCompleteProperty = global::System.Windows.DependencyProperty.Register("MaskAutoComplete", typeof(object), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskBeepOnErrorProperty = global::System.Windows.DependencyProperty.Register("MaskBeepOnError", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskCultureProperty = global::System.Windows.DependencyProperty.Register("MaskCulture", typeof(object), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskIgnoreBlankProperty = global::System.Windows.DependencyProperty.Register("MaskIgnoreBlank", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskPlaceHolderProperty = global::System.Windows.DependencyProperty.Register("MaskPlaceHolder", typeof(char), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskSaveLiteralProperty = global::System.Windows.DependencyProperty.Register("MaskSaveLiteral", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskShowPlaceHoldersProperty = global::System.Windows.DependencyProperty.Register("MaskShowPlaceHolders", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskTypeProperty = global::System.Windows.DependencyProperty.Register("MaskType", typeof(object), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaskUseAsDisplayFormatProperty = global::System.Windows.DependencyProperty.Register("MaskUseAsDisplayFormat", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaxLengthProperty = global::System.Windows.DependencyProperty.Register("MaxLength", typeof(int), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty PrintTextWrappingProperty = global::System.Windows.DependencyProperty.Register("PrintTextWrapping", typeof(object), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty SelectAllOnMouseUpProperty = global::System.Windows.DependencyProperty.Register("SelectAllOnMouseUp", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowTooltipForTrimmedTextProperty = global::System.Windows.DependencyProperty.Register("ShowTooltipForTrimmedText", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty TextDecorationsProperty = global::System.Windows.DependencyProperty.Register("TextDecorations", typeof(global::System.Windows.TextDecorationCollection), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty TextTrimmingProperty = global::System.Windows.DependencyProperty.Register("TextTrimming", typeof(global::System.Windows.TextTrimming), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty TextWrappingProperty = global::System.Windows.DependencyProperty.Register("TextWrapping", typeof(global::System.Windows.TextWrapping), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty TrimmedTextToolTipContentTemplateProperty = global::System.Windows.DependencyProperty.Register("TrimmedTextToolTipContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty ValidateOnEnterKeyPressedProperty = global::System.Windows.DependencyProperty.Register("ValidateOnEnterKeyPressed", typeof(bool), typeof(TextEditSettings));
		public static readonly global::System.Windows.DependencyProperty ValidateOnTextInputProperty = global::System.Windows.DependencyProperty.Register("ValidateOnTextInput", typeof(bool), typeof(TextEditSettings));
	}
	public partial class TrackBarEditSettings {
		public static readonly global::System.Windows.DependencyProperty TickFrequencyProperty = global::System.Windows.DependencyProperty.Register("TickFrequency", typeof(object), typeof(TrackBarEditSettings));
		public static readonly global::System.Windows.DependencyProperty TickPlacementProperty = global::System.Windows.DependencyProperty.Register("TickPlacement", typeof(global::System.Windows.Controls.Primitives.TickPlacement), typeof(TrackBarEditSettings));
	}
}
namespace DevExpress.Xpf.Grid {
	public partial class ColumnBase {
		public static readonly global::System.Windows.DependencyProperty ActualAdditionalRowDataWidthProperty = global::System.Windows.DependencyProperty.Register("ActualAdditionalRowDataWidth", typeof(double), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualAllowAutoFilterProperty = global::System.Windows.DependencyProperty.Register("ActualAllowAutoFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualAllowColumnFilteringProperty = global::System.Windows.DependencyProperty.Register("ActualAllowColumnFiltering", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualAllowFilterEditorProperty = global::System.Windows.DependencyProperty.Register("ActualAllowFilterEditor", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualAllowSortingProperty = global::System.Windows.DependencyProperty.Register("ActualAllowSorting", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualAutoFilterRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("ActualAutoFilterRowCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualCellStyleProperty = global::System.Windows.DependencyProperty.Register("ActualCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualCellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualColumnChooserHeaderCaptionProperty = global::System.Windows.DependencyProperty.Register("ActualColumnChooserHeaderCaption", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualColumnHeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("ActualColumnHeaderContentStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualDataWidthProperty = global::System.Windows.DependencyProperty.Register("ActualDataWidth", typeof(double), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualEditSettingsProperty = global::System.Windows.DependencyProperty.Register("ActualEditSettings", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderCustomizationAreaTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderCustomizationAreaTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualHorizontalContentAlignmentProperty = global::System.Windows.DependencyProperty.Register("ActualHorizontalContentAlignment", typeof(global::System.Windows.HorizontalAlignment), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualNewItemRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("ActualNewItemRowCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualPrintCellStyleProperty = global::System.Windows.DependencyProperty.Register("ActualPrintCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualPrintColumnHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("ActualPrintColumnHeaderStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualPrintTotalSummaryStyleProperty = global::System.Windows.DependencyProperty.Register("ActualPrintTotalSummaryStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowValidationAttributeErrorsProperty = global::System.Windows.DependencyProperty.Register("ActualShowValidationAttributeErrors", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ActualTotalSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("ActualTotalSummaryContentStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowAutoFilterProperty = global::System.Windows.DependencyProperty.Register("AllowAutoFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowCellMergeProperty = global::System.Windows.DependencyProperty.Register("AllowCellMerge", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowColumnFilteringProperty = global::System.Windows.DependencyProperty.Register("AllowColumnFiltering", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingMenuProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingMenu", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowEditingProperty = global::System.Windows.DependencyProperty.Register("AllowEditing", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowFocusProperty = global::System.Windows.DependencyProperty.Register("AllowFocus", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowIncrementalSearchProperty = global::System.Windows.DependencyProperty.Register("AllowIncrementalSearch", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowSearchPanelProperty = global::System.Windows.DependencyProperty.Register("AllowSearchPanel", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowSortingProperty = global::System.Windows.DependencyProperty.Register("AllowSorting", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowUnboundExpressionEditorProperty = global::System.Windows.DependencyProperty.Register("AllowUnboundExpressionEditor", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedAnyOfFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedAnyOfFilters", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedBetweenFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedBetweenFilters", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedBinaryFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedBinaryFilters", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedDateTimeFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedDateTimeFilters", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedSortOrdersProperty = global::System.Windows.DependencyProperty.Register("AllowedSortOrders", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedTotalSummariesProperty = global::System.Windows.DependencyProperty.Register("AllowedTotalSummaries", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AllowedUnaryFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedUnaryFilters", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterConditionProperty = global::System.Windows.DependencyProperty.Register("AutoFilterCondition", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("AutoFilterCriteria", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("AutoFilterRowCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterRowDisplayTemplateProperty = global::System.Windows.DependencyProperty.Register("AutoFilterRowDisplayTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterRowEditTemplateProperty = global::System.Windows.DependencyProperty.Register("AutoFilterRowEditTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty AutoFilterValueProperty = global::System.Windows.DependencyProperty.Register("AutoFilterValue", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty BestFitAreaProperty = global::System.Windows.DependencyProperty.Register("BestFitArea", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty BestFitMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("BestFitMaxRowCount", typeof(int), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty BestFitModeProperty = global::System.Windows.DependencyProperty.Register("BestFitMode", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty CellStyleProperty = global::System.Windows.DependencyProperty.Register("CellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty CellTemplateProperty = global::System.Windows.DependencyProperty.Register("CellTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty CellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserHeaderCaptionProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserHeaderCaption", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ColumnFilterModeProperty = global::System.Windows.DependencyProperty.Register("ColumnFilterMode", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ColumnFilterPopupMaxRecordsCountProperty = global::System.Windows.DependencyProperty.Register("ColumnFilterPopupMaxRecordsCount", typeof(int), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderContentStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty CopyValueAsDisplayTextProperty = global::System.Windows.DependencyProperty.Register("CopyValueAsDisplayText", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty CustomColumnFilterPopupTemplateProperty = global::System.Windows.DependencyProperty.Register("CustomColumnFilterPopupTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty DefaultSortOrderProperty = global::System.Windows.DependencyProperty.Register("DefaultSortOrder", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty DisplayTemplateProperty = global::System.Windows.DependencyProperty.Register("DisplayTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormCaptionProperty = global::System.Windows.DependencyProperty.Register("EditFormCaption", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormColumnSpanProperty = global::System.Windows.DependencyProperty.Register("EditFormColumnSpan", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormRowSpanProperty = global::System.Windows.DependencyProperty.Register("EditFormRowSpan", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormStartNewRowProperty = global::System.Windows.DependencyProperty.Register("EditFormStartNewRow", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormTemplateProperty = global::System.Windows.DependencyProperty.Register("EditFormTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormVisibleProperty = global::System.Windows.DependencyProperty.Register("EditFormVisible", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditFormVisibleIndexProperty = global::System.Windows.DependencyProperty.Register("EditFormVisibleIndex", typeof(int), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditSettingsProperty = global::System.Windows.DependencyProperty.Register("EditSettings", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty EditTemplateProperty = global::System.Windows.DependencyProperty.Register("EditTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty FieldTypeProperty = global::System.Windows.DependencyProperty.Register("FieldType", typeof(global::System.Type), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty FilterEditorHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("FilterEditorHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty FilterPopupModeProperty = global::System.Windows.DependencyProperty.Register("FilterPopupMode", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty HasTotalSummariesProperty = global::System.Windows.DependencyProperty.Register("HasTotalSummaries", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty HeaderCustomizationAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderCustomizationAreaTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty HeaderCustomizationAreaTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderCustomizationAreaTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty HeaderPresenterTypeProperty = global::System.Windows.DependencyProperty.Register("HeaderPresenterType", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ImmediateUpdateAutoFilterProperty = global::System.Windows.DependencyProperty.Register("ImmediateUpdateAutoFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ImmediateUpdateColumnFilterProperty = global::System.Windows.DependencyProperty.Register("ImmediateUpdateColumnFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsFilteredProperty = global::System.Windows.DependencyProperty.Register("IsFiltered", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsFirstProperty = global::System.Windows.DependencyProperty.Register("IsFirst", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsLastProperty = global::System.Windows.DependencyProperty.Register("IsLast", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsSmartProperty = global::System.Windows.DependencyProperty.Register("IsSmart", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsSortedProperty = global::System.Windows.DependencyProperty.Register("IsSorted", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty IsSortedBySummaryProperty = global::System.Windows.DependencyProperty.Register("IsSortedBySummary", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty NavigationIndexProperty = global::System.Windows.DependencyProperty.Register("NavigationIndex", typeof(int), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty NewItemRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("NewItemRowCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty PrintCellStyleProperty = global::System.Windows.DependencyProperty.Register("PrintCellStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaderStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty PrintTotalSummaryStyleProperty = global::System.Windows.DependencyProperty.Register("PrintTotalSummaryStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ReadOnlyProperty = global::System.Windows.DependencyProperty.Register("ReadOnly", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty RoundDateTimeForColumnFilterProperty = global::System.Windows.DependencyProperty.Register("RoundDateTimeForColumnFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowAllTableValuesInCheckedFilterPopupProperty = global::System.Windows.DependencyProperty.Register("ShowAllTableValuesInCheckedFilterPopup", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowAllTableValuesInFilterPopupProperty = global::System.Windows.DependencyProperty.Register("ShowAllTableValuesInFilterPopup", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowCriteriaInAutoFilterRowProperty = global::System.Windows.DependencyProperty.Register("ShowCriteriaInAutoFilterRow", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowEmptyDateFilterProperty = global::System.Windows.DependencyProperty.Register("ShowEmptyDateFilter", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowInColumnChooserProperty = global::System.Windows.DependencyProperty.Register("ShowInColumnChooser", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty ShowValidationAttributeErrorsProperty = global::System.Windows.DependencyProperty.Register("ShowValidationAttributeErrors", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty SortFieldNameProperty = global::System.Windows.DependencyProperty.Register("SortFieldName", typeof(string), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty SortIndexProperty = global::System.Windows.DependencyProperty.Register("SortIndex", typeof(int), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty SortModeProperty = global::System.Windows.DependencyProperty.Register("SortMode", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty SortOrderProperty = global::System.Windows.DependencyProperty.Register("SortOrder", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty TabStopProperty = global::System.Windows.DependencyProperty.Register("TabStop", typeof(bool), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummariesProperty = global::System.Windows.DependencyProperty.Register("TotalSummaries", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryContentStyle", typeof(global::System.Windows.Style), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryTextProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryText", typeof(string), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryTextInfoProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryTextInfo", typeof(object), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty UnboundExpressionProperty = global::System.Windows.DependencyProperty.Register("UnboundExpression", typeof(string), typeof(ColumnBase));
		public static readonly global::System.Windows.DependencyProperty UnboundTypeProperty = global::System.Windows.DependencyProperty.Register("UnboundType", typeof(object), typeof(ColumnBase));
	}
	public partial class DataControlBase {
		public static readonly global::System.Windows.DependencyProperty ActiveFilterInfoProperty = global::System.Windows.DependencyProperty.Register("ActiveFilterInfo", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ActiveViewProperty = global::System.Windows.DependencyProperty.Register("ActiveView", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowColumnMRUFilterListProperty = global::System.Windows.DependencyProperty.Register("AllowColumnMRUFilterList", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowInitiallyFocusedRowProperty = global::System.Windows.DependencyProperty.Register("AllowInitiallyFocusedRow", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowMRUFilterListProperty = global::System.Windows.DependencyProperty.Register("AllowMRUFilterList", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty = global::System.Windows.DependencyProperty.Register("AllowUpdateTwoWayBoundPropertiesOnSynchronization", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AutoGenerateColumnsProperty = global::System.Windows.DependencyProperty.Register("AutoGenerateColumns", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty AutoPopulateColumnsProperty = global::System.Windows.DependencyProperty.Register("AutoPopulateColumns", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorStyle", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorTemplateSelector", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty BandsSourceProperty = global::System.Windows.DependencyProperty.Register("BandsSource", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyModeProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyMode", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorStyle", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorTemplateSelector", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ColumnsSourceProperty = global::System.Windows.DependencyProperty.Register("ColumnsSource", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty CurrentCellValueProperty = global::System.Windows.DependencyProperty.Register("CurrentCellValue", typeof(global::System.Object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty CurrentColumnProperty = global::System.Windows.DependencyProperty.Register("CurrentColumn", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty CurrentItemProperty = global::System.Windows.DependencyProperty.Register("CurrentItem", typeof(global::System.Object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty CurrentViewProperty = global::System.Windows.DependencyProperty.Register("CurrentView", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty CurrentViewChangedListenerProperty = global::System.Windows.DependencyProperty.Register("CurrentViewChangedListener", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DefaultSortingProperty = global::System.Windows.DependencyProperty.Register("DefaultSorting", typeof(global::System.String), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DesignTimeDataObjectTypeProperty = global::System.Windows.DependencyProperty.Register("DesignTimeDataObjectType", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DesignTimeDataSourceRowCountProperty = global::System.Windows.DependencyProperty.Register("DesignTimeDataSourceRowCount", typeof(global::System.Int32), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DesignTimeShowSampleDataProperty = global::System.Windows.DependencyProperty.Register("DesignTimeShowSampleData", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DesignTimeUseDistinctSampleValuesProperty = global::System.Windows.DependencyProperty.Register("DesignTimeUseDistinctSampleValues", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty DetectNestedPropertyChangesProperty = global::System.Windows.DependencyProperty.Register("DetectNestedPropertyChanges", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty EnableSmartColumnsGenerationProperty = global::System.Windows.DependencyProperty.Register("EnableSmartColumnsGeneration", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty FilterStringProperty = global::System.Windows.DependencyProperty.Register("FilterString", typeof(global::System.String), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty FixedFilterProperty = global::System.Windows.DependencyProperty.Register("FixedFilter", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ImplyNullLikeEmptyStringWhenFilteringProperty = global::System.Windows.DependencyProperty.Register("ImplyNullLikeEmptyStringWhenFiltering", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty IsFilterEnabledProperty = global::System.Windows.DependencyProperty.Register("IsFilterEnabled", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty MRUColumnFilterListCountProperty = global::System.Windows.DependencyProperty.Register("MRUColumnFilterListCount", typeof(int), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty MRUFilterListCountProperty = global::System.Windows.DependencyProperty.Register("MRUFilterListCount", typeof(int), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty OwnerDetailDescriptorProperty = global::System.Windows.DependencyProperty.Register("OwnerDetailDescriptor", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(global::System.Object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowAllTableValuesInCheckedFilterPopupProperty = global::System.Windows.DependencyProperty.Register("ShowAllTableValuesInCheckedFilterPopup", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowAllTableValuesInFilterPopupProperty = global::System.Windows.DependencyProperty.Register("ShowAllTableValuesInFilterPopup", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowLoadingPanelProperty = global::System.Windows.DependencyProperty.Register("ShowLoadingPanel", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummarySourceProperty = global::System.Windows.DependencyProperty.Register("TotalSummarySource", typeof(object), typeof(DataControlBase));
		public static readonly global::System.Windows.DependencyProperty UseFieldNameForSerializationProperty = global::System.Windows.DependencyProperty.Register("UseFieldNameForSerialization", typeof(global::System.Boolean), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent AutoGeneratedColumnsEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AutoGeneratedColumns", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent AutoGeneratingColumnEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AutoGeneratingColumn", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent ColumnsPopulatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ColumnsPopulated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent CurrentColumnChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CurrentColumnChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent CurrentItemChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CurrentItemChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent CustomUniqueValuesEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomUniqueValues", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent FilterChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FilterChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent FilterGroupSortChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FilterGroupSortChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent ItemsSourceChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsSourceChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent PastingFromClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PastingFromClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
		public static readonly global::System.Windows.RoutedEvent SelectedItemChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectedItemChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataControlBase));
	}
	public partial class DataViewBase {
		public static readonly global::System.Windows.DependencyProperty ActiveEditorProperty = global::System.Windows.DependencyProperty.Register("ActiveEditor", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualColumnChooserTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualColumnChooserTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualFadeSelectionOnLostFocusProperty = global::System.Windows.DependencyProperty.Register("ActualFadeSelectionOnLostFocus", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowCompactPanelProperty = global::System.Windows.DependencyProperty.Register("ActualShowCompactPanel", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowFilterPanelProperty = global::System.Windows.DependencyProperty.Register("ActualShowFilterPanel", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowPagerProperty = global::System.Windows.DependencyProperty.Register("ActualShowPager", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowSearchPanelProperty = global::System.Windows.DependencyProperty.Register("ActualShowSearchPanel", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowSearchPanelNavigationButtonsProperty = global::System.Windows.DependencyProperty.Register("ActualShowSearchPanelNavigationButtons", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualTotalSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualTotalSummaryItemTemplateSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllItemsSelectedProperty = global::System.Windows.DependencyProperty.Register("AllItemsSelected", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowColumnFilteringProperty = global::System.Windows.DependencyProperty.Register("AllowColumnFiltering", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowColumnMovingProperty = global::System.Windows.DependencyProperty.Register("AllowColumnMoving", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowCommitOnValidationAttributeErrorProperty = global::System.Windows.DependencyProperty.Register("AllowCommitOnValidationAttributeError", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowDragDropProperty = global::System.Windows.DependencyProperty.Register("AllowDragDrop", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowEditingProperty = global::System.Windows.DependencyProperty.Register("AllowEditing", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowFilterEditorProperty = global::System.Windows.DependencyProperty.Register("AllowFilterEditor", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowLeaveFocusOnTabProperty = global::System.Windows.DependencyProperty.Register("AllowLeaveFocusOnTab", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowLeaveInvalidEditorProperty = global::System.Windows.DependencyProperty.Register("AllowLeaveInvalidEditor", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowMoveColumnToDropAreaProperty = global::System.Windows.DependencyProperty.Register("AllowMoveColumnToDropArea", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowMovingProperty = global::System.Windows.DependencyProperty.Register("AllowMoving", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowScrollToFocusedRowProperty = global::System.Windows.DependencyProperty.Register("AllowScrollToFocusedRow", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowScrollingOnDragProperty = global::System.Windows.DependencyProperty.Register("AllowScrollingOnDrag", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowSortedDataDragDropProperty = global::System.Windows.DependencyProperty.Register("AllowSortedDataDragDrop", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowSortingProperty = global::System.Windows.DependencyProperty.Register("AllowSorting", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowedGroupFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedGroupFilters", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AutoExpandDelayOnDragProperty = global::System.Windows.DependencyProperty.Register("AutoExpandDelayOnDrag", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AutoExpandOnDragProperty = global::System.Windows.DependencyProperty.Register("AutoExpandOnDrag", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty AutoScrollOnSortingProperty = global::System.Windows.DependencyProperty.Register("AutoScrollOnSorting", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty CellStyleProperty = global::System.Windows.DependencyProperty.Register("CellStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty CellTemplateProperty = global::System.Windows.DependencyProperty.Register("CellTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty CellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CellTemplateSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty CellToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("CellToolTipTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyAllowedProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyAllowed", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyOptionsProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyOptions", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyWithHeadersProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyWithHeaders", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardModeProperty = global::System.Windows.DependencyProperty.Register("ClipboardMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserColumnDisplayModeProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserColumnDisplayMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserColumnsProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserColumns", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserColumnsSortOrderComparerProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserColumnsSortOrderComparer", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserFactoryProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserFactory", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserStateProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserState", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnFilterPopupModeProperty = global::System.Windows.DependencyProperty.Register("ColumnFilterPopupMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderContentStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderCustomizationAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderCustomizationAreaTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderCustomizationAreaTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderCustomizationAreaTemplateSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderDragIndicatorSizeProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderDragIndicatorSize", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderDragIndicatorTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderDragIndicatorTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderImageStyleProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderImageStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderTemplateSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnHeaderToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnHeaderToolTipTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ColumnSortClearModeProperty = global::System.Windows.DependencyProperty.Register("ColumnSortClearMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty DataNavigatorButtonsProperty = global::System.Windows.DependencyProperty.Register("DataNavigatorButtons", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty DetailHeaderContentProperty = global::System.Windows.DependencyProperty.Register("DetailHeaderContent", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty DragDropHintTemplateProperty = global::System.Windows.DependencyProperty.Register("DragDropHintTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty DropMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("DropMarkerTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EditorButtonShowModeProperty = global::System.Windows.DependencyProperty.Register("EditorButtonShowMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EditorShowModeProperty = global::System.Windows.DependencyProperty.Register("EditorShowMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EnableImmediatePostingProperty = global::System.Windows.DependencyProperty.Register("EnableImmediatePosting", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EnableSelectedRowAppearanceProperty = global::System.Windows.DependencyProperty.Register("EnableSelectedRowAppearance", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EnabledCheckBoxSelectorProperty = global::System.Windows.DependencyProperty.Register("EnabledCheckBoxSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty EnterMoveNextColumnProperty = global::System.Windows.DependencyProperty.Register("EnterMoveNextColumn", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ErrorsWatchModeProperty = global::System.Windows.DependencyProperty.Register("ErrorsWatchMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ExtendedColumnChooserTemplateProperty = global::System.Windows.DependencyProperty.Register("ExtendedColumnChooserTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FadeSelectionOnLostFocusProperty = global::System.Windows.DependencyProperty.Register("FadeSelectionOnLostFocus", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FilterEditorShowOperandTypeIconProperty = global::System.Windows.DependencyProperty.Register("FilterEditorShowOperandTypeIcon", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FilterPanelTextProperty = global::System.Windows.DependencyProperty.Register("FilterPanelText", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FilterRowDelayProperty = global::System.Windows.DependencyProperty.Register("FilterRowDelay", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FixedTotalSummaryElementStyleProperty = global::System.Windows.DependencyProperty.Register("FixedTotalSummaryElementStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedCellBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedCellBorderTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedGroupRowBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedGroupRowBorderTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedRowProperty = global::System.Windows.DependencyProperty.Register("FocusedRow", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedRowDataProperty = global::System.Windows.DependencyProperty.Register("FocusedRowData", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedRowHandleProperty = global::System.Windows.DependencyProperty.Register("FocusedRowHandle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty FooterTemplateProperty = global::System.Windows.DependencyProperty.Register("FooterTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HasErrorsProperty = global::System.Windows.DependencyProperty.Register("HasErrors", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HasValidationErrorProperty = global::System.Windows.DependencyProperty.Register("HasValidationError", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.Register("Header", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("HeaderHorizontalAlignment", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderPositionProperty = global::System.Windows.DependencyProperty.Register("HeaderPosition", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ImmediateUpdateRowPositionProperty = global::System.Windows.DependencyProperty.Register("ImmediateUpdateRowPosition", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IncrementalSearchClearDelayProperty = global::System.Windows.DependencyProperty.Register("IncrementalSearchClearDelay", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IncrementalSearchModeProperty = global::System.Windows.DependencyProperty.Register("IncrementalSearchMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsColumnChooserVisibleProperty = global::System.Windows.DependencyProperty.Register("IsColumnChooserVisible", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsColumnMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsColumnMenuEnabled", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsDeferredScrollingProperty = global::System.Windows.DependencyProperty.Register("IsDeferredScrolling", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsEditingProperty = global::System.Windows.DependencyProperty.Register("IsEditing", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsFocusedCellProperty = global::System.Windows.DependencyProperty.Register("IsFocusedCell", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsFocusedRowProperty = global::System.Windows.DependencyProperty.Register("IsFocusedRow", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsFocusedRowModifiedProperty = global::System.Windows.DependencyProperty.Register("IsFocusedRowModified", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsHorizontalScrollBarVisibleProperty = global::System.Windows.DependencyProperty.Register("IsHorizontalScrollBarVisible", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsKeyboardFocusWithinViewProperty = global::System.Windows.DependencyProperty.Register("IsKeyboardFocusWithinView", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsRowCellMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsRowCellMenuEnabled", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsSynchronizedWithCurrentItemProperty = global::System.Windows.DependencyProperty.Register("IsSynchronizedWithCurrentItem", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsTotalSummaryMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsTotalSummaryMenuEnabled", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsTouchScrollBarsModeProperty = global::System.Windows.DependencyProperty.Register("IsTouchScrollBarsMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty IsWaitIndicatorVisibleProperty = global::System.Windows.DependencyProperty.Register("IsWaitIndicatorVisible", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceErrorInfoShowModeProperty = global::System.Windows.DependencyProperty.Register("ItemsSourceErrorInfoShowMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty LocalizationDescriptorProperty = global::System.Windows.DependencyProperty.Register("LocalizationDescriptor", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty NavigationStyleProperty = global::System.Windows.DependencyProperty.Register("NavigationStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintCellStyleProperty = global::System.Windows.DependencyProperty.Register("PrintCellStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintFixedFooterTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFixedFooterTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintFixedTotalSummaryProperty = global::System.Windows.DependencyProperty.Register("PrintFixedTotalSummary", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintFixedTotalSummaryStyleProperty = global::System.Windows.DependencyProperty.Register("PrintFixedTotalSummaryStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintFooterTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFooterTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintHeaderTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintRowIndentStyleProperty = global::System.Windows.DependencyProperty.Register("PrintRowIndentStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintSelectedRowsOnlyProperty = global::System.Windows.DependencyProperty.Register("PrintSelectedRowsOnly", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintTotalSummaryProperty = global::System.Windows.DependencyProperty.Register("PrintTotalSummary", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintTotalSummaryStyleProperty = global::System.Windows.DependencyProperty.Register("PrintTotalSummaryStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty RowAnimationKindProperty = global::System.Windows.DependencyProperty.Register("RowAnimationKind", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty RowHandleProperty = global::System.Windows.DependencyProperty.Register("RowHandle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty RowOpacityAnimationDurationProperty = global::System.Windows.DependencyProperty.Register("RowOpacityAnimationDuration", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty RuntimeLocalizationStringsProperty = global::System.Windows.DependencyProperty.Register("RuntimeLocalizationStrings", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ScrollStepProperty = global::System.Windows.DependencyProperty.Register("ScrollStep", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ScrollableAreaMinWidthProperty = global::System.Windows.DependencyProperty.Register("ScrollableAreaMinWidth", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ScrollingModeProperty = global::System.Windows.DependencyProperty.Register("ScrollingMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchColumnsProperty = global::System.Windows.DependencyProperty.Register("SearchColumns", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchControlProperty = global::System.Windows.DependencyProperty.Register("SearchControl", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchDelayProperty = global::System.Windows.DependencyProperty.Register("SearchDelay", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelAllowFilterProperty = global::System.Windows.DependencyProperty.Register("SearchPanelAllowFilter", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelClearOnCloseProperty = global::System.Windows.DependencyProperty.Register("SearchPanelClearOnClose", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelCriteriaOperatorTypeProperty = global::System.Windows.DependencyProperty.Register("SearchPanelCriteriaOperatorType", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelFindFilterProperty = global::System.Windows.DependencyProperty.Register("SearchPanelFindFilter", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelFindModeProperty = global::System.Windows.DependencyProperty.Register("SearchPanelFindMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelHighlightResultsProperty = global::System.Windows.DependencyProperty.Register("SearchPanelHighlightResults", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("SearchPanelHorizontalAlignment", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelImmediateMRUPopupProperty = global::System.Windows.DependencyProperty.Register("SearchPanelImmediateMRUPopup", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchPanelNullTextProperty = global::System.Windows.DependencyProperty.Register("SearchPanelNullText", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SearchStringProperty = global::System.Windows.DependencyProperty.Register("SearchString", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SelectedRowsSourceProperty = global::System.Windows.DependencyProperty.Register("SelectedRowsSource", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SelectionRectangleStyleProperty = global::System.Windows.DependencyProperty.Register("SelectionRectangleStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowColumnHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowColumnHeaders", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowDragDropHintProperty = global::System.Windows.DependencyProperty.Register("ShowDragDropHint", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowEditFilterButtonProperty = global::System.Windows.DependencyProperty.Register("ShowEditFilterButton", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowFilterPanelModeProperty = global::System.Windows.DependencyProperty.Register("ShowFilterPanelMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowFixedTotalSummaryProperty = global::System.Windows.DependencyProperty.Register("ShowFixedTotalSummary", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowFocusedRectangleProperty = global::System.Windows.DependencyProperty.Register("ShowFocusedRectangle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelCloseButtonProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanelCloseButton", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelFindButtonProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanelFindButton", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelMRUButtonProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanelMRUButton", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelModeProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanelMode", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelNavigationButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanelNavigationButtons", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowSelectionRectangleProperty = global::System.Windows.DependencyProperty.Register("ShowSelectionRectangle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowTargetInfoInDragDropHintProperty = global::System.Windows.DependencyProperty.Register("ShowTargetInfoInDragDropHint", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowTotalSummaryProperty = global::System.Windows.DependencyProperty.Register("ShowTotalSummary", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowValidationAttributeErrorsProperty = global::System.Windows.DependencyProperty.Register("ShowValidationAttributeErrors", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty SummariesIgnoreNullValuesProperty = global::System.Windows.DependencyProperty.Register("SummariesIgnoreNullValues", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TopRowIndexProperty = global::System.Windows.DependencyProperty.Register("TopRowIndex", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryContentStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryElementStyleProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryElementStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryItemTemplate", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryItemTemplateSelector", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty TouchScrollThresholdProperty = global::System.Windows.DependencyProperty.Register("TouchScrollThreshold", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty UseExtendedMouseScrollingProperty = global::System.Windows.DependencyProperty.Register("UseExtendedMouseScrolling", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty UseOnlyCurrentColumnInIncrementalSearchProperty = global::System.Windows.DependencyProperty.Register("UseOnlyCurrentColumnInIncrementalSearch", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ValidatesOnNotifyDataErrorsProperty = global::System.Windows.DependencyProperty.Register("ValidatesOnNotifyDataErrors", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty ValidationErrorProperty = global::System.Windows.DependencyProperty.Register("ValidationError", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty WaitIndicatorStyleProperty = global::System.Windows.DependencyProperty.Register("WaitIndicatorStyle", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty WaitIndicatorTypeProperty = global::System.Windows.DependencyProperty.Register("WaitIndicatorType", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.DependencyProperty WheelScrollLinesProperty = global::System.Windows.DependencyProperty.Register("WheelScrollLines", typeof(object), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent BeforeLayoutRefreshEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeLayoutRefresh", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent ColumnHeaderClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ColumnHeaderClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent CompleteRecordDragDropEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CompleteRecordDragDrop", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent ContinueRecordDragEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ContinueRecordDrag", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent CustomFilterDisplayTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomFilterDisplayText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent DragRecordOverEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DragRecordOver", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent DropRecordEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DropRecord", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent FilterEditorCreatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FilterEditorCreated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent FocusedColumnChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedColumnChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent FocusedRowChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedRowChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent FocusedRowHandleChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedRowHandleChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent FocusedViewChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedViewChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent GiveRecordDragFeedbackEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GiveRecordDragFeedback", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent HiddenColumnChooserEvent = global::System.Windows.EventManager.RegisterRoutedEvent("HiddenColumnChooser", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent PastingFromClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PastingFromClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent RowAnimationBeginEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowAnimationBegin", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent ShowFilterPopupEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowFilterPopup", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent ShowGridMenuEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowGridMenu", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent ShownColumnChooserEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShownColumnChooser", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent StartRecordDragEvent = global::System.Windows.EventManager.RegisterRoutedEvent("StartRecordDrag", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
		public static readonly global::System.Windows.RoutedEvent UnboundExpressionEditorCreatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("UnboundExpressionEditorCreated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DataViewBase));
	}
	public partial class GridControl {
		public static readonly global::System.Windows.DependencyProperty ActualGroupCountProperty = global::System.Windows.DependencyProperty.Register("ActualGroupCount", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty AllowCollectionViewProperty = global::System.Windows.DependencyProperty.Register("AllowCollectionView", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty AllowLiveDataShapingProperty = global::System.Windows.DependencyProperty.Register("AllowLiveDataShaping", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty AllowRecursiveSelectionForCollapsedGroupsProperty = global::System.Windows.DependencyProperty.Register("AllowRecursiveSelectionForCollapsedGroups", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty AutoExpandAllGroupsProperty = global::System.Windows.DependencyProperty.Register("AutoExpandAllGroups", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty BandsLayoutProperty = global::System.Windows.DependencyProperty.Register("BandsLayout", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty DetailDescriptorProperty = global::System.Windows.DependencyProperty.Register("DetailDescriptor", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty GroupSummaryGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupSummaryGeneratorTemplate", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty GroupSummarySourceProperty = global::System.Windows.DependencyProperty.Register("GroupSummarySource", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty IsAnyDetailGroupedProperty = global::System.Windows.DependencyProperty.Register("IsAnyDetailGrouped", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty IsAsyncOperationInProgressProperty = global::System.Windows.DependencyProperty.Register("IsAsyncOperationInProgress", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty IsGroupedProperty = global::System.Windows.DependencyProperty.Register("IsGrouped", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty IsRecursiveExpandProperty = global::System.Windows.DependencyProperty.Register("IsRecursiveExpand", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.DependencyProperty OptimizeSummaryCalculationProperty = global::System.Windows.DependencyProperty.Register("OptimizeSummaryCalculation", typeof(object), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent AsyncOperationCompletedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AsyncOperationCompleted", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent AsyncOperationStartedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AsyncOperationStarted", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent CopyingToClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CopyingToClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent CustomGroupDisplayTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomGroupDisplayText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent EndGroupingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EndGrouping", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent EndSortingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EndSorting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent GroupRowCollapsedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GroupRowCollapsed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent GroupRowCollapsingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GroupRowCollapsing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent GroupRowExpandedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GroupRowExpanded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent GroupRowExpandingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GroupRowExpanding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent MasterRowCollapsedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MasterRowCollapsed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent MasterRowCollapsingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MasterRowCollapsing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent MasterRowExpandedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MasterRowExpanded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent MasterRowExpandingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("MasterRowExpanding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent SelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent StartGroupingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("StartGrouping", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
		public static readonly global::System.Windows.RoutedEvent StartSortingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("StartSorting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridControl));
	}
	public partial class GridViewBase {
		public static readonly global::System.Windows.DependencyProperty ActualGroupRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupRowTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualGroupSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupSummaryItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ActualShowCheckBoxSelectorInGroupRowProperty = global::System.Windows.DependencyProperty.Register("ActualShowCheckBoxSelectorInGroupRow", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowDateTimeGroupIntervalMenuProperty = global::System.Windows.DependencyProperty.Register("AllowDateTimeGroupIntervalMenu", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowGroupingProperty = global::System.Windows.DependencyProperty.Register("AllowGrouping", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowGroupingSortingBySingleColumnOnlyProperty = global::System.Windows.DependencyProperty.Register("AllowGroupingSortingBySingleColumnOnly", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowMergedGroupingProperty = global::System.Windows.DependencyProperty.Register("AllowMergedGrouping", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty AllowPagingProperty = global::System.Windows.DependencyProperty.Register("AllowPaging", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyMaxRowCountInServerModeProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyMaxRowCountInServerMode", typeof(int), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty CollapseStoryboardProperty = global::System.Windows.DependencyProperty.Register("CollapseStoryboard", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty CurrentPageIndexProperty = global::System.Windows.DependencyProperty.Register("CurrentPageIndex", typeof(int), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty DefaultGroupSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("DefaultGroupSummaryItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ExpandStoryboardProperty = global::System.Windows.DependencyProperty.Register("ExpandStoryboard", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty FocusedColumnProperty = global::System.Windows.DependencyProperty.Register("FocusedColumn", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupColumnSummaryElementStyleProperty = global::System.Windows.DependencyProperty.Register("GroupColumnSummaryElementStyle", typeof(global::System.Windows.Style), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupRowStyleProperty = global::System.Windows.DependencyProperty.Register("GroupRowStyle", typeof(global::System.Windows.Style), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupRowTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupRowTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupRowTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("GroupSummaryContentStyle", typeof(global::System.Windows.Style), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupSummaryItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupSummaryItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupValueContentStyleProperty = global::System.Windows.DependencyProperty.Register("GroupValueContentStyle", typeof(global::System.Windows.Style), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupValueTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty GroupValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupFooterMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsGroupFooterMenuEnabled", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupPanelMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsGroupPanelMenuEnabled", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupPanelTextVisibleProperty = global::System.Windows.DependencyProperty.Register("IsGroupPanelTextVisible", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupPanelVisibleProperty = global::System.Windows.DependencyProperty.Register("IsGroupPanelVisible", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupRowMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsGroupRowMenuEnabled", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty MergedGroupingModeProperty = global::System.Windows.DependencyProperty.Register("MergedGroupingMode", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty PageSizeProperty = global::System.Windows.DependencyProperty.Register("PageSize", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty PagerNumericButtonCountProperty = global::System.Windows.DependencyProperty.Register("PagerNumericButtonCount", typeof(int), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintAllGroupsProperty = global::System.Windows.DependencyProperty.Register("PrintAllGroups", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintGroupRowStyleProperty = global::System.Windows.DependencyProperty.Register("PrintGroupRowStyle", typeof(global::System.Windows.Style), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty PrintGroupRowTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintGroupRowTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowGroupPanelProperty = global::System.Windows.DependencyProperty.Register("ShowGroupPanel", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty ShowGroupedColumnsProperty = global::System.Windows.DependencyProperty.Register("ShowGroupedColumns", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty UseAnimationWhenExpandingProperty = global::System.Windows.DependencyProperty.Register("UseAnimationWhenExpanding", typeof(bool), typeof(GridViewBase));
		public static readonly global::System.Windows.DependencyProperty VisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("VisibleColumns", typeof(object), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent CellValueChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellValueChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent CellValueChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellValueChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent CopyingToClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CopyingToClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent HiddenEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("HiddenEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent InvalidRowExceptionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InvalidRowException", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent RowCanceledEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowCanceled", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent RowUpdatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowUpdated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent SelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent ShowingEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
		public static readonly global::System.Windows.RoutedEvent ShownEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShownEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GridViewBase));
	}
	public partial class TableView {
		public static readonly global::System.Windows.DependencyProperty ActualAlternateRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("ActualAlternateRowBackground", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualDataRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualDataRowTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualDetailMarginProperty = global::System.Windows.DependencyProperty.Register("ActualDetailMargin", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualExpandDetailButtonWidthProperty = global::System.Windows.DependencyProperty.Register("ActualExpandDetailButtonWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualExpandDetailHeaderWidthProperty = global::System.Windows.DependencyProperty.Register("ActualExpandDetailHeaderWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualGroupFooterRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupFooterRowTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualGroupFooterSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupFooterSummaryItemTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualIndicatorWidthProperty = global::System.Windows.DependencyProperty.Register("ActualIndicatorWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualRowDetailsTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualRowDetailsTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualShowDetailButtonsProperty = global::System.Windows.DependencyProperty.Register("ActualShowDetailButtons", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualShowDetailHeaderProperty = global::System.Windows.DependencyProperty.Register("ActualShowDetailHeader", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ActualShowIndicatorProperty = global::System.Windows.DependencyProperty.Register("ActualShowIndicator", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowAdvancedHorizontalNavigationProperty = global::System.Windows.DependencyProperty.Register("AllowAdvancedHorizontalNavigation", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowAdvancedVerticalNavigationProperty = global::System.Windows.DependencyProperty.Register("AllowAdvancedVerticalNavigation", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowBandMovingProperty = global::System.Windows.DependencyProperty.Register("AllowBandMoving", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowBandMultiRowProperty = global::System.Windows.DependencyProperty.Register("AllowBandMultiRow", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowBandResizingProperty = global::System.Windows.DependencyProperty.Register("AllowBandResizing", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowBestFitProperty = global::System.Windows.DependencyProperty.Register("AllowBestFit", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowCascadeUpdateProperty = global::System.Windows.DependencyProperty.Register("AllowCascadeUpdate", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowCellMergeProperty = global::System.Windows.DependencyProperty.Register("AllowCellMerge", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowChangeBandParentProperty = global::System.Windows.DependencyProperty.Register("AllowChangeBandParent", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowChangeColumnParentProperty = global::System.Windows.DependencyProperty.Register("AllowChangeColumnParent", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingManagerProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingManager", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingMenuProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingMenu", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowCountTotalSummaryProperty = global::System.Windows.DependencyProperty.Register("AllowCountTotalSummary", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowDataUpdateFormatConditionMenuProperty = global::System.Windows.DependencyProperty.Register("AllowDataUpdateFormatConditionMenu", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowFixedColumnMenuProperty = global::System.Windows.DependencyProperty.Register("AllowFixedColumnMenu", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowFixedGroupsProperty = global::System.Windows.DependencyProperty.Register("AllowFixedGroups", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowGroupSummaryCascadeUpdateProperty = global::System.Windows.DependencyProperty.Register("AllowGroupSummaryCascadeUpdate", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowHorizontalScrollingVirtualizationProperty = global::System.Windows.DependencyProperty.Register("AllowHorizontalScrollingVirtualization", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowMasterDetailProperty = global::System.Windows.DependencyProperty.Register("AllowMasterDetail", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowPartialGroupingProperty = global::System.Windows.DependencyProperty.Register("AllowPartialGrouping", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowPerPixelScrollingProperty = global::System.Windows.DependencyProperty.Register("AllowPerPixelScrolling", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowPrintColumnHeaderImageProperty = global::System.Windows.DependencyProperty.Register("AllowPrintColumnHeaderImage", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowPrintDetailsProperty = global::System.Windows.DependencyProperty.Register("AllowPrintDetails", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowPrintEmptyDetailsProperty = global::System.Windows.DependencyProperty.Register("AllowPrintEmptyDetails", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowResizingProperty = global::System.Windows.DependencyProperty.Register("AllowResizing", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowRowFixingProperty = global::System.Windows.DependencyProperty.Register("AllowRowFixing", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowScrollAnimationProperty = global::System.Windows.DependencyProperty.Register("AllowScrollAnimation", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AllowScrollHeadersProperty = global::System.Windows.DependencyProperty.Register("AllowScrollHeaders", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AlternateRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("AlternateRowBackground", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AlternationCountProperty = global::System.Windows.DependencyProperty.Register("AlternationCount", typeof(int), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AnimateConditionalFormattingTransitionProperty = global::System.Windows.DependencyProperty.Register("AnimateConditionalFormattingTransition", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AutoFilterRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("AutoFilterRowCellStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AutoMoveRowFocusProperty = global::System.Windows.DependencyProperty.Register("AutoMoveRowFocus", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty AutoWidthProperty = global::System.Windows.DependencyProperty.Register("AutoWidth", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandCellSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandCellSeparatorColor", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandHeaderSeparatorColor", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("BandHeaderTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("BandHeaderTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("BandHeaderToolTipTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BandSeparatorWidthProperty = global::System.Windows.DependencyProperty.Register("BandSeparatorWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BestFitAreaProperty = global::System.Windows.DependencyProperty.Register("BestFitArea", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BestFitMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("BestFitMaxRowCount", typeof(int), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty BestFitModeProperty = global::System.Windows.DependencyProperty.Register("BestFitMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CheckBoxSelectorColumnHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("CheckBoxSelectorColumnHeaderTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CheckBoxSelectorColumnWidthProperty = global::System.Windows.DependencyProperty.Register("CheckBoxSelectorColumnWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ColumnBandChooserTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnBandChooserTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserBandsSortOrderComparerProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserBandsSortOrderComparer", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CompactFilterElementShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactFilterElementShowMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CompactModeFilterItemsSourceProperty = global::System.Windows.DependencyProperty.Register("CompactModeFilterItemsSource", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CompactPanelShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactPanelShowMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty CompactSortElementShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactSortElementShowMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ConditionalFormattingManagerServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("ConditionalFormattingManagerServiceTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ConditionalFormattingTransitionDurationProperty = global::System.Windows.DependencyProperty.Register("ConditionalFormattingTransitionDuration", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataRowCompactTemplateProperty = global::System.Windows.DependencyProperty.Register("DataRowCompactTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataRowTemplateProperty = global::System.Windows.DependencyProperty.Register("DataRowTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("DataRowTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationHideDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationHideDuration", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationHoldDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationHoldDuration", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationShowDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationShowDuration", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DefaultDataRowTemplateProperty = global::System.Windows.DependencyProperty.Register("DefaultDataRowTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty DetailMarginProperty = global::System.Windows.DependencyProperty.Register("DetailMargin", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormColumnCountProperty = global::System.Windows.DependencyProperty.Register("EditFormColumnCount", typeof(int), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("EditFormDialogServiceTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormPostConfirmationProperty = global::System.Windows.DependencyProperty.Register("EditFormPostConfirmation", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormPostModeProperty = global::System.Windows.DependencyProperty.Register("EditFormPostMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormShowModeProperty = global::System.Windows.DependencyProperty.Register("EditFormShowMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EditFormTemplateProperty = global::System.Windows.DependencyProperty.Register("EditFormTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty EvenRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("EvenRowBackground", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ExpandColumnPositionProperty = global::System.Windows.DependencyProperty.Register("ExpandColumnPosition", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ExpandDetailButtonWidthProperty = global::System.Windows.DependencyProperty.Register("ExpandDetailButtonWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ExtendScrollBarToFixedColumnsProperty = global::System.Windows.DependencyProperty.Register("ExtendScrollBarToFixedColumns", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixRowButtonWidthProperty = global::System.Windows.DependencyProperty.Register("FixRowButtonWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedBottomRowsProperty = global::System.Windows.DependencyProperty.Register("FixedBottomRows", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedLeftContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedLeftContentWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedLeftVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedLeftVisibleColumns", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedLineHeightProperty = global::System.Windows.DependencyProperty.Register("FixedLineHeight", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedLineWidthProperty = global::System.Windows.DependencyProperty.Register("FixedLineWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedNoneContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedNoneContentWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedNoneVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedNoneVisibleColumns", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedRightContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedRightContentWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedRightVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedRightVisibleColumns", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FixedTopRowsProperty = global::System.Windows.DependencyProperty.Register("FixedTopRows", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FocusedRowBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedRowBorderTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FooterRowStyleProperty = global::System.Windows.DependencyProperty.Register("FooterRowStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FooterSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("FooterSummaryContentStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionDialogServiceTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionsSourceProperty = global::System.Windows.DependencyProperty.Register("FormatConditionsSource", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupBandSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("GroupBandSummaryContentStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupColumnFooterElementStyleProperty = global::System.Windows.DependencyProperty.Register("GroupColumnFooterElementStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupColumnSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("GroupColumnSummaryContentStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupColumnSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupColumnSummaryItemTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterRowStyleProperty = global::System.Windows.DependencyProperty.Register("GroupFooterRowStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterRowTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupFooterRowTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupFooterRowTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("GroupFooterSummaryContentStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupFooterSummaryItemTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupFooterSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupFooterSummaryItemTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty GroupSummaryDisplayModeProperty = global::System.Windows.DependencyProperty.Register("GroupSummaryDisplayMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty HasDetailViewsProperty = global::System.Windows.DependencyProperty.Register("HasDetailViews", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty HeaderPanelMinHeightProperty = global::System.Windows.DependencyProperty.Register("HeaderPanelMinHeight", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollbarVisibility", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty HorizontalViewportProperty = global::System.Windows.DependencyProperty.Register("HorizontalViewport", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty IndicatorHeaderWidthProperty = global::System.Windows.DependencyProperty.Register("IndicatorHeaderWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty IndicatorWidthProperty = global::System.Windows.DependencyProperty.Register("IndicatorWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty IsCompactModeProperty = global::System.Windows.DependencyProperty.Register("IsCompactMode", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty IsDetailButtonVisibleBindingContainerProperty = global::System.Windows.DependencyProperty.Register("IsDetailButtonVisibleBindingContainer", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty KeepViewportOnDataUpdateProperty = global::System.Windows.DependencyProperty.Register("KeepViewportOnDataUpdate", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty LeftDataAreaIndentProperty = global::System.Windows.DependencyProperty.Register("LeftDataAreaIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty LeftGroupAreaIndentProperty = global::System.Windows.DependencyProperty.Register("LeftGroupAreaIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty MultiSelectModeProperty = global::System.Windows.DependencyProperty.Register("MultiSelectMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty NewItemRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("NewItemRowCellStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty NewItemRowPositionProperty = global::System.Windows.DependencyProperty.Register("NewItemRowPosition", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PasteModeProperty = global::System.Windows.DependencyProperty.Register("PasteMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PredefinedColorScaleFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedColorScaleFormats", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PredefinedDataBarFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedDataBarFormats", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PredefinedFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedFormats", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PredefinedIconSetFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedIconSetFormats", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintAllDetailsProperty = global::System.Windows.DependencyProperty.Register("PrintAllDetails", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintAutoWidthProperty = global::System.Windows.DependencyProperty.Register("PrintAutoWidth", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintBandHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintBandHeaderStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintBandHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintBandHeaders", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaderStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaders", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintDetailBottomIndentProperty = global::System.Windows.DependencyProperty.Register("PrintDetailBottomIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintDetailTopIndentProperty = global::System.Windows.DependencyProperty.Register("PrintDetailTopIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintGroupFooterStyleProperty = global::System.Windows.DependencyProperty.Register("PrintGroupFooterStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintGroupFooterTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintGroupFooterTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintGroupFootersProperty = global::System.Windows.DependencyProperty.Register("PrintGroupFooters", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintGroupSummaryDisplayModeProperty = global::System.Windows.DependencyProperty.Register("PrintGroupSummaryDisplayMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty PrintRowTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintRowTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RetainSelectionOnClickOutsideCheckBoxSelectorProperty = global::System.Windows.DependencyProperty.Register("RetainSelectionOnClickOutsideCheckBoxSelector", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RightDataAreaIndentProperty = global::System.Windows.DependencyProperty.Register("RightDataAreaIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RightGroupAreaIndentProperty = global::System.Windows.DependencyProperty.Register("RightGroupAreaIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowDecorationTemplateProperty = global::System.Windows.DependencyProperty.Register("RowDecorationTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowDetailsTemplateProperty = global::System.Windows.DependencyProperty.Register("RowDetailsTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowDetailsTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("RowDetailsTemplateSelector", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowDetailsVisibilityModeProperty = global::System.Windows.DependencyProperty.Register("RowDetailsVisibilityMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowIndicatorContentTemplateProperty = global::System.Windows.DependencyProperty.Register("RowIndicatorContentTemplate", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowMinHeightProperty = global::System.Windows.DependencyProperty.Register("RowMinHeight", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty RowStyleProperty = global::System.Windows.DependencyProperty.Register("RowStyle", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollAnimationDurationProperty = global::System.Windows.DependencyProperty.Register("ScrollAnimationDuration", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollAnimationModeProperty = global::System.Windows.DependencyProperty.Register("ScrollAnimationMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollBarAnnotationModeProperty = global::System.Windows.DependencyProperty.Register("ScrollBarAnnotationMode", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollBarAnnotationsAppearanceProperty = global::System.Windows.DependencyProperty.Register("ScrollBarAnnotationsAppearance", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollingHeaderVirtualizationMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollingHeaderVirtualizationMargin", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ScrollingVirtualizationMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollingVirtualizationMargin", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowAutoFilterRowProperty = global::System.Windows.DependencyProperty.Register("ShowAutoFilterRow", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowBandsInCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("ShowBandsInCustomizationForm", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowBandsPanelProperty = global::System.Windows.DependencyProperty.Register("ShowBandsPanel", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowCheckBoxSelectorColumnProperty = global::System.Windows.DependencyProperty.Register("ShowCheckBoxSelectorColumn", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowCheckBoxSelectorInGroupRowProperty = global::System.Windows.DependencyProperty.Register("ShowCheckBoxSelectorInGroupRow", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowCriteriaInAutoFilterRowProperty = global::System.Windows.DependencyProperty.Register("ShowCriteriaInAutoFilterRow", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowDataNavigatorProperty = global::System.Windows.DependencyProperty.Register("ShowDataNavigator", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowDetailButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowDetailButtons", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnDoubleClickProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnDoubleClick", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnEnterKeyProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnEnterKey", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnF2KeyProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnF2Key", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormUpdateCancelButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormUpdateCancelButtons", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowFixRowButtonProperty = global::System.Windows.DependencyProperty.Register("ShowFixRowButton", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowGroupFootersProperty = global::System.Windows.DependencyProperty.Register("ShowGroupFooters", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowGroupPanelsForUngroupedDetailsProperty = global::System.Windows.DependencyProperty.Register("ShowGroupPanelsForUngroupedDetails", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowHorizontalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowHorizontalLines", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowIndicatorProperty = global::System.Windows.DependencyProperty.Register("ShowIndicator", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowTotalSummaryIndicatorIndentProperty = global::System.Windows.DependencyProperty.Register("ShowTotalSummaryIndicatorIndent", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty ShowVerticalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowVerticalLines", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty SwitchToCompactModeWidthProperty = global::System.Windows.DependencyProperty.Register("SwitchToCompactModeWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty TotalGroupAreaIndentProperty = global::System.Windows.DependencyProperty.Register("TotalGroupAreaIndent", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryFixedNoneContentWidthProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryFixedNoneContentWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty UseConstantDataBarAnimationSpeedProperty = global::System.Windows.DependencyProperty.Register("UseConstantDataBarAnimationSpeed", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty UseEvenRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("UseEvenRowBackground", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty UseGroupShadowIndentProperty = global::System.Windows.DependencyProperty.Register("UseGroupShadowIndent", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty UseIndicatorForSelectionProperty = global::System.Windows.DependencyProperty.Register("UseIndicatorForSelection", typeof(bool), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty UseLightweightTemplatesProperty = global::System.Windows.DependencyProperty.Register("UseLightweightTemplates", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarWidthProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBarWidth", typeof(double), typeof(TableView));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollbarVisibility", typeof(object), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent CustomBestFitEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomBestFit", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent CustomScrollAnimationEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomScrollAnimation", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent InitNewRowEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InitNewRow", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent RowDoubleClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowDoubleClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent ScrollBarAnnotationsCreatingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ScrollBarAnnotationsCreating", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
		public static readonly global::System.Windows.RoutedEvent ShowingGroupFooterEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingGroupFooter", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TableView));
	}
}
namespace DevExpress.Xpf.Map {
	public partial class ItemsLayerLegend {
		public static readonly global::System.Windows.DependencyProperty LayerProperty = global::System.Windows.DependencyProperty.Register("Layer", typeof(object), typeof(ItemsLayerLegend));
	}
	public partial class LayerBase {
		public static readonly global::System.Windows.DependencyProperty BoundsProperty = global::System.Windows.DependencyProperty.Register("Bounds", typeof(object), typeof(LayerBase));
		public static readonly global::System.Windows.DependencyProperty MaxZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MaxZoomLevel", typeof(double), typeof(LayerBase));
		public static readonly global::System.Windows.DependencyProperty MinZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MinZoomLevel", typeof(double), typeof(LayerBase));
	}
	public partial class MapControl {
		public static readonly global::System.Windows.DependencyProperty ActualCoordinatesPanelOptionsProperty = global::System.Windows.DependencyProperty.Register("ActualCoordinatesPanelOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ActualScalePanelOptionsProperty = global::System.Windows.DependencyProperty.Register("ActualScalePanelOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ActualScrollButtonsOptionsProperty = global::System.Windows.DependencyProperty.Register("ActualScrollButtonsOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ActualZoomTrackbarOptionsProperty = global::System.Windows.DependencyProperty.Register("ActualZoomTrackbarOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty CacheOptionsProperty = global::System.Windows.DependencyProperty.Register("CacheOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty CenterPointProperty = global::System.Windows.DependencyProperty.Register("CenterPoint", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty CoordinateSystemProperty = global::System.Windows.DependencyProperty.Register("CoordinateSystem", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty CoordinatesPanelOptionsProperty = global::System.Windows.DependencyProperty.Register("CoordinatesPanelOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty EnableScrollingProperty = global::System.Windows.DependencyProperty.Register("EnableScrolling", typeof(bool), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty EnableZoomingProperty = global::System.Windows.DependencyProperty.Register("EnableZooming", typeof(bool), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty InitialMapSizeProperty = global::System.Windows.DependencyProperty.Register("InitialMapSize", typeof(global::System.Windows.Size), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty LayersProperty = global::System.Windows.DependencyProperty.Register("Layers", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty LegendsProperty = global::System.Windows.DependencyProperty.Register("Legends", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty MaxZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MaxZoomLevel", typeof(double), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty MinZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MinZoomLevel", typeof(double), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty MiniMapProperty = global::System.Windows.DependencyProperty.Register("MiniMap", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty MouseWheelZoomingStepProperty = global::System.Windows.DependencyProperty.Register("MouseWheelZoomingStep", typeof(double), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty PrintOptionsProperty = global::System.Windows.DependencyProperty.Register("PrintOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ScalePanelOptionsProperty = global::System.Windows.DependencyProperty.Register("ScalePanelOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ScrollButtonsOptionsProperty = global::System.Windows.DependencyProperty.Register("ScrollButtonsOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty SearchPanelOptionsProperty = global::System.Windows.DependencyProperty.Register("SearchPanelOptions", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty SelectItemsByRegionBehaviorProperty = global::System.Windows.DependencyProperty.Register("SelectItemsByRegionBehavior", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelProperty = global::System.Windows.DependencyProperty.Register("ShowSearchPanel", typeof(bool), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipEnabledProperty = global::System.Windows.DependencyProperty.Register("ToolTipEnabled", typeof(bool), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipTemplate", typeof(global::System.Windows.DataTemplate), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty UseSpringsProperty = global::System.Windows.DependencyProperty.Register("UseSprings", typeof(bool), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ZoomLevelProperty = global::System.Windows.DependencyProperty.Register("ZoomLevel", typeof(double), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ZoomRegionTemplateProperty = global::System.Windows.DependencyProperty.Register("ZoomRegionTemplate", typeof(global::System.Windows.DataTemplate), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ZoomToRegionBehaviorProperty = global::System.Windows.DependencyProperty.Register("ZoomToRegionBehavior", typeof(object), typeof(MapControl));
		public static readonly global::System.Windows.DependencyProperty ZoomTrackbarOptionsProperty = global::System.Windows.DependencyProperty.Register("ZoomTrackbarOptions", typeof(object), typeof(MapControl));
	}
	public partial class MapLegendBase {
		public static readonly global::System.Windows.DependencyProperty AlignmentProperty = global::System.Windows.DependencyProperty.Register("Alignment", typeof(object), typeof(MapLegendBase));
		public static readonly global::System.Windows.DependencyProperty DescriptionProperty = global::System.Windows.DependencyProperty.Register("Description", typeof(string), typeof(MapLegendBase));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.Register("Header", typeof(string), typeof(MapLegendBase));
		public static readonly global::System.Windows.DependencyProperty ItemLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemLabelTemplate", typeof(object), typeof(MapLegendBase));
		public static readonly global::System.Windows.DependencyProperty RangeStopsFormatProperty = global::System.Windows.DependencyProperty.Register("RangeStopsFormat", typeof(string), typeof(MapLegendBase));
	}
	public partial class VectorLayer {
		public static readonly global::System.Windows.DependencyProperty ColorizerProperty = global::System.Windows.DependencyProperty.Register("Colorizer", typeof(object), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty DataProperty = global::System.Windows.DependencyProperty.Register("Data", typeof(object), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty HighlightShapeFillProperty = global::System.Windows.DependencyProperty.Register("HighlightShapeFill", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty HighlightShapeStrokeProperty = global::System.Windows.DependencyProperty.Register("HighlightShapeStroke", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty HighlightShapeStrokeStyleProperty = global::System.Windows.DependencyProperty.Register("HighlightShapeStrokeStyle", typeof(object), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty SelectedShapeFillProperty = global::System.Windows.DependencyProperty.Register("SelectedShapeFill", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty SelectedShapeStrokeProperty = global::System.Windows.DependencyProperty.Register("SelectedShapeStroke", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty SelectedShapeStrokeStyleProperty = global::System.Windows.DependencyProperty.Register("SelectedShapeStrokeStyle", typeof(object), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeFillProperty = global::System.Windows.DependencyProperty.Register("ShapeFill", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeStrokeProperty = global::System.Windows.DependencyProperty.Register("ShapeStroke", typeof(global::System.Windows.Media.Brush), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeStrokeStyleProperty = global::System.Windows.DependencyProperty.Register("ShapeStrokeStyle", typeof(object), typeof(VectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeTitleOptionsProperty = global::System.Windows.DependencyProperty.Register("ShapeTitleOptions", typeof(object), typeof(VectorLayer));
	}
}
namespace DevExpress.Xpf.PivotGrid {
	public partial class PivotGridControl {
		public static readonly global::System.Windows.DependencyProperty AsyncOperationCompletedProperty = global::System.Windows.DependencyProperty.Register("AsyncOperationCompleted", typeof(object), typeof(PivotGridControl));
		public object AsyncOperationCompleted { get { return GetValue(AsyncOperationCompletedProperty); } set { SetValue(AsyncOperationCompletedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty AsyncOperationStartingProperty = global::System.Windows.DependencyProperty.Register("AsyncOperationStarting", typeof(object), typeof(PivotGridControl));
		public object AsyncOperationStarting { get { return GetValue(AsyncOperationStartingProperty); } set { SetValue(AsyncOperationStartingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty BeforeLoadLayoutProperty = global::System.Windows.DependencyProperty.Register("BeforeLoadLayout", typeof(object), typeof(PivotGridControl));
		public object BeforeLoadLayout { get { return GetValue(BeforeLoadLayoutProperty); } set { SetValue(BeforeLoadLayoutProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty BeginRefreshProperty = global::System.Windows.DependencyProperty.Register("BeginRefresh", typeof(object), typeof(PivotGridControl));
		public object BeginRefresh { get { return GetValue(BeginRefreshProperty); } set { SetValue(BeginRefreshProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty BrushChangedProperty = global::System.Windows.DependencyProperty.Register("BrushChanged", typeof(object), typeof(PivotGridControl));
		public object BrushChanged { get { return GetValue(BrushChangedProperty); } set { SetValue(BrushChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CellClickProperty = global::System.Windows.DependencyProperty.Register("CellClick", typeof(object), typeof(PivotGridControl));
		public object CellClick { get { return GetValue(CellClickProperty); } set { SetValue(CellClickProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CellDoubleClickProperty = global::System.Windows.DependencyProperty.Register("CellDoubleClick", typeof(object), typeof(PivotGridControl));
		public object CellDoubleClick { get { return GetValue(CellDoubleClickProperty); } set { SetValue(CellDoubleClickProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CellSelectionChangedProperty = global::System.Windows.DependencyProperty.Register("CellSelectionChanged", typeof(object), typeof(PivotGridControl));
		public object CellSelectionChanged { get { return GetValue(CellSelectionChangedProperty); } set { SetValue(CellSelectionChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomCellAppearanceProperty = global::System.Windows.DependencyProperty.Register("CustomCellAppearance", typeof(object), typeof(PivotGridControl));
		public object CustomCellAppearance { get { return GetValue(CustomCellAppearanceProperty); } set { SetValue(CustomCellAppearanceProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomCellDisplayTextProperty = global::System.Windows.DependencyProperty.Register("CustomCellDisplayText", typeof(object), typeof(PivotGridControl));
		public object CustomCellDisplayText { get { return GetValue(CustomCellDisplayTextProperty); } set { SetValue(CustomCellDisplayTextProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomCellValueProperty = global::System.Windows.DependencyProperty.Register("CustomCellValue", typeof(object), typeof(PivotGridControl));
		public object CustomCellValue { get { return GetValue(CustomCellValueProperty); } set { SetValue(CustomCellValueProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomFieldValueCellsProperty = global::System.Windows.DependencyProperty.Register("CustomFieldValueCells", typeof(object), typeof(PivotGridControl));
		public object CustomFieldValueCells { get { return GetValue(CustomFieldValueCellsProperty); } set { SetValue(CustomFieldValueCellsProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomFilterPopupItemsProperty = global::System.Windows.DependencyProperty.Register("CustomFilterPopupItems", typeof(object), typeof(PivotGridControl));
		public object CustomFilterPopupItems { get { return GetValue(CustomFilterPopupItemsProperty); } set { SetValue(CustomFilterPopupItemsProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomPrefilterDisplayTextProperty = global::System.Windows.DependencyProperty.Register("CustomPrefilterDisplayText", typeof(object), typeof(PivotGridControl));
		public object CustomPrefilterDisplayText { get { return GetValue(CustomPrefilterDisplayTextProperty); } set { SetValue(CustomPrefilterDisplayTextProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty CustomValueAppearanceProperty = global::System.Windows.DependencyProperty.Register("CustomValueAppearance", typeof(object), typeof(PivotGridControl));
		public object CustomValueAppearance { get { return GetValue(CustomValueAppearanceProperty); } set { SetValue(CustomValueAppearanceProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty DataSourceChangedProperty = global::System.Windows.DependencyProperty.Register("DataSourceChanged", typeof(object), typeof(PivotGridControl));
		public object DataSourceChanged { get { return GetValue(DataSourceChangedProperty); } set { SetValue(DataSourceChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty EndRefreshProperty = global::System.Windows.DependencyProperty.Register("EndRefresh", typeof(object), typeof(PivotGridControl));
		public object EndRefresh { get { return GetValue(EndRefreshProperty); } set { SetValue(EndRefreshProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldAreaChangedProperty = global::System.Windows.DependencyProperty.Register("FieldAreaChanged", typeof(object), typeof(PivotGridControl));
		public object FieldAreaChanged { get { return GetValue(FieldAreaChangedProperty); } set { SetValue(FieldAreaChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldAreaChangingProperty = global::System.Windows.DependencyProperty.Register("FieldAreaChanging", typeof(object), typeof(PivotGridControl));
		public object FieldAreaChanging { get { return GetValue(FieldAreaChangingProperty); } set { SetValue(FieldAreaChangingProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldAreaIndexChangedProperty = global::System.Windows.DependencyProperty.Register("FieldAreaIndexChanged", typeof(object), typeof(PivotGridControl));
		public object FieldAreaIndexChanged { get { return GetValue(FieldAreaIndexChangedProperty); } set { SetValue(FieldAreaIndexChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldExpandedInGroupChangedProperty = global::System.Windows.DependencyProperty.Register("FieldExpandedInGroupChanged", typeof(object), typeof(PivotGridControl));
		public object FieldExpandedInGroupChanged { get { return GetValue(FieldExpandedInGroupChangedProperty); } set { SetValue(FieldExpandedInGroupChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldFilterChangedProperty = global::System.Windows.DependencyProperty.Register("FieldFilterChanged", typeof(object), typeof(PivotGridControl));
		public object FieldFilterChanged { get { return GetValue(FieldFilterChangedProperty); } set { SetValue(FieldFilterChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldFilterChangingProperty = global::System.Windows.DependencyProperty.Register("FieldFilterChanging", typeof(object), typeof(PivotGridControl));
		public object FieldFilterChanging { get { return GetValue(FieldFilterChangingProperty); } set { SetValue(FieldFilterChangingProperty, value); } }
		public double FieldHeaderDragIndicatorSize { get { return (double)GetValue(FieldHeaderDragIndicatorSizeProperty); } set { SetValue(FieldHeaderDragIndicatorSizeProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldPropertyChangedProperty = global::System.Windows.DependencyProperty.Register("FieldPropertyChanged", typeof(object), typeof(PivotGridControl));
		public object FieldPropertyChanged { get { return GetValue(FieldPropertyChangedProperty); } set { SetValue(FieldPropertyChangedProperty, value); } }
		public static readonly global::System.Windows.DependencyProperty FieldSizeChangedProperty = global::System.Windows.DependencyProperty.Register("FieldSizeChanged", typeof(object), typeof(PivotGridControl));
		public object FieldSizeChanged { get { return GetValue(FieldSizeChangedProperty); } set { SetValue(FieldSizeChangedProperty, value); } }
		public object PivotGrid { get { return GetValue(PivotGridProperty); } set { SetValue(PivotGridProperty, value); } }
		public bool ShowOnlyAvailableFilterItems { get { return (bool)GetValue(ShowOnlyAvailableFilterItemsProperty); } set { SetValue(ShowOnlyAvailableFilterItemsProperty, value); } }
		public object ShowPrefilterPanelMode { get { return GetValue(ShowPrefilterPanelModeProperty); } set { SetValue(ShowPrefilterPanelModeProperty, value); } }
		public bool ShowRowGrandTotalHeader { get { return (bool)GetValue(ShowRowGrandTotalHeaderProperty); } set { SetValue(ShowRowGrandTotalHeaderProperty, value); } }
		public bool ShowRowGrandTotals { get { return (bool)GetValue(ShowRowGrandTotalsProperty); } set { SetValue(ShowRowGrandTotalsProperty, value); } }
		public bool ShowRowHeaders { get { return (bool)GetValue(ShowRowHeadersProperty); } set { SetValue(ShowRowHeadersProperty, value); } }
		public bool ShowRowTotals { get { return (bool)GetValue(ShowRowTotalsProperty); } set { SetValue(ShowRowTotalsProperty, value); } }
		public bool ShowTotalsForSingleValues { get { return (bool)GetValue(ShowTotalsForSingleValuesProperty); } set { SetValue(ShowTotalsForSingleValuesProperty, value); } }
		public object SortBySummaryDefaultOrder { get { return GetValue(SortBySummaryDefaultOrderProperty); } set { SetValue(SortBySummaryDefaultOrderProperty, value); } }
		public object SummaryDataSourceFieldNaming { get { return GetValue(SummaryDataSourceFieldNamingProperty); } set { SetValue(SummaryDataSourceFieldNamingProperty, value); } }
		public bool UseAsyncMode { get { return (bool)GetValue(UseAsyncModeProperty); } set { SetValue(UseAsyncModeProperty, value); } }
		public object UseLightweightTemplates { get { return GetValue(UseLightweightTemplatesProperty); } set { SetValue(UseLightweightTemplatesProperty, value); } }
		public object ValueBackground { get { return GetValue(ValueBackgroundProperty); } set { SetValue(ValueBackgroundProperty, value); } }
		public object ValueForeground { get { return GetValue(ValueForegroundProperty); } set { SetValue(ValueForegroundProperty, value); } }
		public object ValueSelectedBackground { get { return GetValue(ValueSelectedBackgroundProperty); } set { SetValue(ValueSelectedBackgroundProperty, value); } }
		public object ValueSelectedForeground { get { return GetValue(ValueSelectedForegroundProperty); } set { SetValue(ValueSelectedForegroundProperty, value); } }
		public object ValueTotalBackground { get { return GetValue(ValueTotalBackgroundProperty); } set { SetValue(ValueTotalBackgroundProperty, value); } }
		public object ValueTotalForeground { get { return GetValue(ValueTotalForegroundProperty); } set { SetValue(ValueTotalForegroundProperty, value); } }
		public object ValueTotalSelectedBackground { get { return GetValue(ValueTotalSelectedBackgroundProperty); } set { SetValue(ValueTotalSelectedBackgroundProperty, value); } }
		public object ValueTotalSelectedForeground { get { return GetValue(ValueTotalSelectedForegroundProperty); } set { SetValue(ValueTotalSelectedForegroundProperty, value); } }
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner {
	public partial class PivotGridDesigner {
		public static readonly global::System.Windows.DependencyProperty MessageBoxServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("MessageBoxServiceTemplate", typeof(object), typeof(PivotGridDesigner));
		public static readonly global::System.Windows.DependencyProperty OpenFileDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("OpenFileDialogServiceTemplate", typeof(object), typeof(PivotGridDesigner));
		public static readonly global::System.Windows.DependencyProperty ReportModelProperty = global::System.Windows.DependencyProperty.Register("ReportModel", typeof(object), typeof(PivotGridDesigner));
		public static readonly global::System.Windows.DependencyProperty SaveFileDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("SaveFileDialogServiceTemplate", typeof(object), typeof(PivotGridDesigner));
		public static readonly global::System.Windows.DependencyProperty SelectedGroupProperty = global::System.Windows.DependencyProperty.Register("SelectedGroup", typeof(object), typeof(PivotGridDesigner));
	}
}
namespace DevExpress.Xpf.RichEdit {
	public partial class RichEditControl {
		public static readonly global::System.Windows.DependencyProperty ActiveViewTypeProperty = global::System.Windows.DependencyProperty.Register("ActiveViewType", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty AuthenticationOptionsProperty = global::System.Windows.DependencyProperty.Register("AuthenticationOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty AutoBackgroundProperty = global::System.Windows.DependencyProperty.Register("AutoBackground", typeof(global::System.Windows.Media.SolidColorBrush), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty AutoCorrectOptionsProperty = global::System.Windows.DependencyProperty.Register("AutoCorrectOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty AutoForegroundProperty = global::System.Windows.DependencyProperty.Register("AutoForeground", typeof(global::System.Windows.Media.SolidColorBrush), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty BarManagerProperty = global::System.Windows.DependencyProperty.Register("BarManager", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty BehaviorOptionsProperty = global::System.Windows.DependencyProperty.Register("BehaviorOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty BookmarkOptionsProperty = global::System.Windows.DependencyProperty.Register("BookmarkOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CanRedoProperty = global::System.Windows.DependencyProperty.Register("CanRedo", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CanUndoProperty = global::System.Windows.DependencyProperty.Register("CanUndo", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ClipboardFormatOptionsProperty = global::System.Windows.DependencyProperty.Register("ClipboardFormatOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CommandBarStyleProperty = global::System.Windows.DependencyProperty.Register("CommandBarStyle", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CommandProviderProperty = global::System.Windows.DependencyProperty.Register("CommandProvider", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CommentOptionsProperty = global::System.Windows.DependencyProperty.Register("CommentOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CopyPasteOptionsProperty = global::System.Windows.DependencyProperty.Register("CopyPasteOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty CornerBoxVisibilityProperty = global::System.Windows.DependencyProperty.Register("CornerBoxVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty DocumentCapabilitiesOptionsProperty = global::System.Windows.DependencyProperty.Register("DocumentCapabilitiesOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty DocumentLoaderProperty = global::System.Windows.DependencyProperty.Register("DocumentLoader", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty DocumentSaveOptionsProperty = global::System.Windows.DependencyProperty.Register("DocumentSaveOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty DocumentSourceProperty = global::System.Windows.DependencyProperty.Register("DocumentSource", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ExportOptionsProperty = global::System.Windows.DependencyProperty.Register("ExportOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty FieldOptionsProperty = global::System.Windows.DependencyProperty.Register("FieldOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty FormattingMarkVisibilityOptionsProperty = global::System.Windows.DependencyProperty.Register("FormattingMarkVisibilityOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HandleWindowCloseProperty = global::System.Windows.DependencyProperty.Register("HandleWindowClose", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalRulerOptionsProperty = global::System.Windows.DependencyProperty.Register("HorizontalRulerOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalRulerVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalRulerVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollBarProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollBar", typeof(global::System.Windows.Controls.Primitives.ScrollBar), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollBarVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollValueProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollValue", typeof(long), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HoverMenuCalculatorProperty = global::System.Windows.DependencyProperty.Register("HoverMenuCalculator", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty HyperlinkOptionsProperty = global::System.Windows.DependencyProperty.Register("HyperlinkOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ImportOptionsProperty = global::System.Windows.DependencyProperty.Register("ImportOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty IsCaretVisibleProperty = global::System.Windows.DependencyProperty.Register("IsCaretVisible", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty KeyCodeConverterProperty = global::System.Windows.DependencyProperty.Register("KeyCodeConverter", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty LayoutOptionsProperty = global::System.Windows.DependencyProperty.Register("LayoutOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty LayoutUnitProperty = global::System.Windows.DependencyProperty.Register("LayoutUnit", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty MailMergeOptionsProperty = global::System.Windows.DependencyProperty.Register("MailMergeOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty MenuCustomizationsProperty = global::System.Windows.DependencyProperty.Register("MenuCustomizations", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ModifiedProperty = global::System.Windows.DependencyProperty.Register("Modified", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty OvertypeProperty = global::System.Windows.DependencyProperty.Register("Overtype", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty PrintingOptionsProperty = global::System.Windows.DependencyProperty.Register("PrintingOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty RangePermissionOptionsProperty = global::System.Windows.DependencyProperty.Register("RangePermissionOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ReadOnlyProperty = global::System.Windows.DependencyProperty.Register("ReadOnly", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty RibbonProperty = global::System.Windows.DependencyProperty.Register("Ribbon", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty RichEditProperty = global::System.Windows.DependencyProperty.Register("RichEdit", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty SearchOptionsProperty = global::System.Windows.DependencyProperty.Register("SearchOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ShowCaretInReadOnlyProperty = global::System.Windows.DependencyProperty.Register("ShowCaretInReadOnly", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ShowHoverMenuProperty = global::System.Windows.DependencyProperty.Register("ShowHoverMenu", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty ShowReviewingPaneProperty = global::System.Windows.DependencyProperty.Register("ShowReviewingPane", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty SpellCheckerProperty = global::System.Windows.DependencyProperty.Register("SpellChecker", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty SpellCheckerOptionsProperty = global::System.Windows.DependencyProperty.Register("SpellCheckerOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty TableOptionsProperty = global::System.Windows.DependencyProperty.Register("TableOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty UnitProperty = global::System.Windows.DependencyProperty.Register("Unit", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty UseBuiltInReviewingPaneProperty = global::System.Windows.DependencyProperty.Register("UseBuiltInReviewingPane", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty UseDeferredDataBindingNotificationsProperty = global::System.Windows.DependencyProperty.Register("UseDeferredDataBindingNotifications", typeof(bool), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty VerticalRulerOptionsProperty = global::System.Windows.DependencyProperty.Register("VerticalRulerOptions", typeof(object), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty VerticalRulerVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalRulerVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBar", typeof(global::System.Windows.Controls.Primitives.ScrollBar), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBarVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditControl));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollValueProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollValue", typeof(long), typeof(RichEditControl));
	}
}
namespace DevExpress.Xpf.RichEdit.Controls.Internal {
	public partial class RichEditComment {
		public static readonly global::System.Windows.DependencyProperty MoreButtonVisibilityProperty = global::System.Windows.DependencyProperty.Register("MoreButtonVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditComment));
		public static readonly global::System.Windows.DependencyProperty RootRenderTransformProperty = global::System.Windows.DependencyProperty.Register("RootRenderTransform", typeof(global::System.Windows.Media.Transform), typeof(RichEditComment));
	}
}
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class TimelineViewControl {
		public static readonly global::System.Windows.DependencyProperty AppointmentsViewportProperty = global::System.Windows.DependencyProperty.Register("AppointmentsViewport", typeof(int), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty CellContainersProperty = global::System.Windows.DependencyProperty.Register("CellContainers", typeof(object), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty CellHeightProperty = global::System.Windows.DependencyProperty.Register("CellHeight", typeof(double), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty CellWidthProperty = global::System.Windows.DependencyProperty.Register("CellWidth", typeof(double), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty DateHeadersProperty = global::System.Windows.DependencyProperty.Register("DateHeaders", typeof(object), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty ResourceHeaderSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("ResourceHeaderSeparatorTemplate", typeof(global::System.Windows.DataTemplate), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty ResourceHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("ResourceHeaderStyle", typeof(global::System.Windows.Style), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty ResourceHeadersProperty = global::System.Windows.DependencyProperty.Register("ResourceHeaders", typeof(object), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(TimelineViewControl));
		public static readonly global::System.Windows.DependencyProperty VisualDataProperty = global::System.Windows.DependencyProperty.Register("VisualData", typeof(object), typeof(TimelineViewControl));
	}
	public partial class ViewControlBase {
		public static readonly global::System.Windows.DependencyProperty CommandsProperty = global::System.Windows.DependencyProperty.Register("Commands", typeof(object), typeof(ViewControlBase));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollOffsetProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollOffset", typeof(double), typeof(ViewControlBase));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollOffsetProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollOffset", typeof(double), typeof(ViewControlBase));
	}
}
namespace DevExpress.Xpf.TreeMap {
	public partial class TreeMapControl {
		public static readonly global::System.Windows.DependencyProperty DataAdapterProperty = global::System.Windows.DependencyProperty.Register("DataAdapter", typeof(object), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty EnableHighlightingProperty = global::System.Windows.DependencyProperty.Register("EnableHighlighting", typeof(bool), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty GroupHeaderContentTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupHeaderContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty LayoutAlgorithmProperty = global::System.Windows.DependencyProperty.Register("LayoutAlgorithm", typeof(object), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty LeafContentTemplateProperty = global::System.Windows.DependencyProperty.Register("LeafContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(object), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(global::System.Windows.Controls.SelectionMode), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipEnabledProperty = global::System.Windows.DependencyProperty.Register("ToolTipEnabled", typeof(bool), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipGroupContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipGroupContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipGroupPatternProperty = global::System.Windows.DependencyProperty.Register("ToolTipGroupPattern", typeof(string), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipOptionsProperty = global::System.Windows.DependencyProperty.Register("ToolTipOptions", typeof(object), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipPatternProperty = global::System.Windows.DependencyProperty.Register("ToolTipPattern", typeof(string), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty ToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipTemplate", typeof(global::System.Windows.DataTemplate), typeof(TreeMapControl));
		public static readonly global::System.Windows.DependencyProperty TreeMapStyleProperty = global::System.Windows.DependencyProperty.Register("TreeMapStyle", typeof(object), typeof(TreeMapControl));
	}
}
