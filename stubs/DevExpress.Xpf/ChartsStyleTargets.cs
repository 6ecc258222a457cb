// Stand-in for the outside WPF controls library (Charts): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Charts {
	public partial class AdditionalAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalLineSeriesGeometry {
	}
	public partial class AdditionalAreaSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalStripSeriesGeometryBase {
	}
	public partial class AdditionalAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalBarSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryContainer {
	}
	public partial class AdditionalBarSeriesHighlightedPointGeometry : global::DevExpress.Xpf.Charts.AdditionalSeriesHighlightedPointGeometry {
	}
	public partial class AdditionalBarSeriesPointGeometry : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometry {
	}
	public partial class AdditionalLineSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalStripSeriesGeometryBase {
	}
	public partial class AdditionalLineSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalRangeAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalLineSeriesGeometry {
	}
	public partial class AdditionalRangeAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalSeriesGeometryBase {
	}
	public partial class AdditionalSeriesGeometryContainer : global::System.Windows.Controls.Panel {
	}
	public partial class AdditionalSeriesHighlightedPointGeometry : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometry {
	}
	public partial class AdditionalSeriesPointGeometry : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryBase {
	}
	public partial class AdditionalSeriesPointGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryContainer {
	}
	public partial class AdditionalSplineAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalAreaBorderSeriesGeometry {
	}
	public partial class AdditionalSplineAreaSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalAreaSeriesGeometry {
	}
	public partial class AdditionalSplineAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalSplineSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalLineSeriesGeometry {
	}
	public partial class AdditionalSplineSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalSplineStackedAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalSplineAreaBorderSeriesGeometry {
	}
	public partial class AdditionalSplineStackedAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryContainer {
	}
	public partial class AdditionalStackedAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalAreaBorderSeriesGeometry {
	}
	public partial class AdditionalStackedAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryContainer {
	}
	public partial class AdditionalStepAreaBorderSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalAreaBorderSeriesGeometry {
	}
	public partial class AdditionalStepAreaSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalAreaSeriesGeometry {
	}
	public partial class AdditionalStepAreaSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalStepLineSeriesGeometry : global::DevExpress.Xpf.Charts.AdditionalLineSeriesGeometry {
	}
	public partial class AdditionalStepLineSeriesGeometryContainer : global::DevExpress.Xpf.Charts.AdditionalSeriesPointGeometryContainer {
	}
	public partial class AdditionalStripSeriesGeometryBase : global::DevExpress.Xpf.Charts.AdditionalSeriesGeometryBase {
	}
	public partial class AnimationAutoStartMode {
	}
	public partial class AnimationRotation {
	}
	public partial class AnnotationAnchorThumb : global::DevExpress.Xpf.Charts.AnnotationThumb {
	}
	public partial class AnnotationElementType {
	}
	public partial class AnnotationItem {
	}
	public partial class AnnotationLayoutPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class AnnotationPanel : global::System.Windows.Controls.Panel {
		/// <summary>
		/// Every property in this file is registered without metadata, so it starts at the CLR
		/// default of its type (false, 0 or null) and runs no change callback. The library's own
		/// registrations carry metadata, so its defaults and its reaction to a changed value can
		/// differ from what a style sees here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AnnotationItemProperty = global::System.Windows.DependencyProperty.Register("AnnotationItem", typeof(global::DevExpress.Xpf.Charts.AnnotationItem), typeof(AnnotationPanel));
		public static readonly global::System.Windows.DependencyProperty ElementTypeProperty = global::System.Windows.DependencyProperty.Register("ElementType", typeof(global::DevExpress.Xpf.Charts.AnnotationElementType), typeof(AnnotationPanel));
	}
	public partial class AnnotationResizeThumb : global::DevExpress.Xpf.Charts.AnnotationThumb {
		public static readonly global::System.Windows.DependencyProperty AnnotationAngleProperty = global::System.Windows.DependencyProperty.Register("AnnotationAngle", typeof(double), typeof(AnnotationResizeThumb));
	}
	public partial class AnnotationRotateThumb : global::DevExpress.Xpf.Charts.AnnotationThumb {
	}
	public partial class AnnotationThumb : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AnnotationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Annotation", typeof(object), typeof(AnnotationThumb));
	}
	public partial class AreaFullStackedSeries3D : global::DevExpress.Xpf.Charts.AreaStackedSeries3D {
		public static readonly global::System.Windows.DependencyProperty PercentOptionsProperty = global::System.Windows.DependencyProperty.Register("PercentOptions", typeof(global::DevExpress.Xpf.Charts.PercentOptions), typeof(AreaFullStackedSeries3D));
	}
	public partial class AreaMarkerRenderControl : global::DevExpress.Xpf.Charts.GeometryMarkerRenderControl {
	}
	public partial class AreaSeries3D : global::DevExpress.Xpf.Charts.XYSeries3D {
		public static readonly global::System.Windows.DependencyProperty AreaWidthProperty = global::System.Windows.DependencyProperty.Register("AreaWidth", typeof(double), typeof(AreaSeries3D));
		public static readonly global::System.Windows.DependencyProperty MaterialProperty = global::System.Windows.DependencyProperty.Register("Material", typeof(global::System.Windows.Media.Media3D.Material), typeof(AreaSeries3D));
	}
	public partial class AreaStackedSeries3D : global::DevExpress.Xpf.Charts.AreaSeries3D {
	}
	public partial class AreaStepFullStackedSeries2D : global::DevExpress.Xpf.Charts.AreaFullStackedSeries2D {
	}
	public partial class AreaStepLegendItemPresentation : global::DevExpress.Xpf.Charts.LineStepLegendItemPresentation {
	}
	public partial class AreaStepStackedSeries2D : global::DevExpress.Xpf.Charts.AreaStackedSeries2D {
	}
	public partial class ArgumentAxis3D : global::DevExpress.Xpf.Charts.Axis3DBase {
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(ArgumentAxis3D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(ArgumentAxis3D));
		public static readonly global::System.Windows.DependencyProperty QualitativeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("QualitativeScaleOptions", typeof(object), typeof(ArgumentAxis3D));
	}
	public partial class ArrowsStock2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class AutoScaleBreaks {
	}
	public partial class Axis : global::DevExpress.Xpf.Charts.AxisBase {
		/// <summary>
		/// The type here is DateTimeMeasurementUnit, which in this stub is an empty class. In
		/// DevExpress it is an enum of time units, so a unit name set from a style or XAML converts
		/// to a value there but has nothing to convert to here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty DateTimeGridAlignmentProperty = global::System.Windows.DependencyProperty.Register("DateTimeGridAlignment", typeof(global::DevExpress.Xpf.Charts.DateTimeMeasurementUnit), typeof(Axis));
		public static readonly global::System.Windows.DependencyProperty DateTimeMeasureUnitProperty = global::System.Windows.DependencyProperty.Register("DateTimeMeasureUnit", typeof(global::DevExpress.Xpf.Charts.DateTimeMeasurementUnit), typeof(Axis));
		public static readonly global::System.Windows.DependencyProperty DateTimeOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeOptions", typeof(global::DevExpress.Xpf.Charts.DateTimeOptions), typeof(Axis));
		public static readonly global::System.Windows.DependencyProperty GridSpacingProperty = global::System.Windows.DependencyProperty.Register("GridSpacing", typeof(double), typeof(Axis));
		/// <summary>
		/// This is registered without a default, so it starts false here. That matches the library,
		/// where logarithmic scaling is off unless it is turned on.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty LogarithmicProperty = global::System.Windows.DependencyProperty.Register("Logarithmic", typeof(bool), typeof(Axis));
		/// <summary>
		/// In this stub the base starts at 0, because no default is registered. In DevExpress the
		/// logarithmic base defaults to 10, so code that reads it without setting it gets 0 here
		/// and 10 there.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty LogarithmicBaseProperty = global::System.Windows.DependencyProperty.Register("LogarithmicBase", typeof(double), typeof(Axis));
		public static readonly global::System.Windows.DependencyProperty RangeProperty = global::System.Windows.DependencyProperty.Register("Range", typeof(global::DevExpress.Xpf.Charts.AxisRange), typeof(Axis));
		/// <summary>
		/// Typed as object here, so the property system accepts a value of any type. In DevExpress
		/// an axis title is an AxisTitle, and a value of another type is refused when it is set.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty TitleProperty = global::System.Windows.DependencyProperty.Register("Title", typeof(object), typeof(Axis));
		public static readonly global::System.Windows.DependencyProperty WholeRangeProperty = global::System.Windows.DependencyProperty.Register("WholeRange", typeof(object), typeof(Axis));
	}
	public partial class Axis2DElementsPanel : global::System.Windows.Controls.Panel {
	}
	public partial class Axis2DPresentation {
	}
	public partial class Axis3D : global::DevExpress.Xpf.Charts.Axis {
	}
	public partial class Axis3DBase : global::DevExpress.Xpf.Charts.Axis3D {
		public static readonly global::System.Windows.DependencyProperty CrosshairAxisLabelOptionsProperty = global::System.Windows.DependencyProperty.Register("CrosshairAxisLabelOptions", typeof(global::DevExpress.Xpf.Charts.CrosshairAxisLabelOptions), typeof(Axis3DBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairLabelTemplate", typeof(object), typeof(Axis3DBase));
	}
	public partial class AxisElementTitleBase : global::DevExpress.Xpf.Charts.TitleBase {
	}
	public partial class AxisElementTitlePanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty TitleProperty = global::System.Windows.DependencyProperty.Register("Title", typeof(global::DevExpress.Xpf.Charts.AxisElementTitleBase), typeof(AxisElementTitlePanel));
	}
	public partial class AxisElementTitlePresentation {
	}
	public partial class AxisElementsRenderControlBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AxesSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("AxesSource", typeof(global::DevExpress.Xpf.Charts.Native.IAxesSource), typeof(AxisElementsRenderControlBase));
	}
	public partial class AxisLabelPresentation {
	}
	public partial class AxisLabelVisibilityMode {
	}
	public partial class AxisRange : global::DevExpress.Xpf.Charts.ChartNonVisualElement {
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(object), typeof(AxisRange));
		public static readonly global::System.Windows.DependencyProperty MaxValueInternalProperty = global::System.Windows.DependencyProperty.Register("MaxValueInternal", typeof(double), typeof(AxisRange));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(object), typeof(AxisRange));
		public static readonly global::System.Windows.DependencyProperty MinValueInternalProperty = global::System.Windows.DependencyProperty.Register("MinValueInternal", typeof(double), typeof(AxisRange));
		public static readonly global::System.Windows.DependencyProperty SideMarginsEnabledProperty = global::System.Windows.DependencyProperty.Register("SideMarginsEnabled", typeof(bool), typeof(AxisRange));
	}
	public partial class AxisRenderControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AxisGeometryProperty = global::System.Windows.DependencyProperty.RegisterAttached("AxisGeometry", typeof(object), typeof(AxisRenderControl));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.RegisterAttached("Brush", typeof(object), typeof(AxisRenderControl));
		public static readonly global::System.Windows.DependencyProperty MajorTickmarksGeometryProperty = global::System.Windows.DependencyProperty.RegisterAttached("MajorTickmarksGeometry", typeof(object), typeof(AxisRenderControl));
		public static readonly global::System.Windows.DependencyProperty MinorTickmarksGeometryProperty = global::System.Windows.DependencyProperty.RegisterAttached("MinorTickmarksGeometry", typeof(object), typeof(AxisRenderControl));
	}
	public delegate void AxisScaleChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class AxisScrollBar : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(AxisScrollBar));
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(double), typeof(AxisScrollBar));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(double), typeof(AxisScrollBar));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(global::System.Windows.Controls.Orientation), typeof(AxisScrollBar));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(AxisScrollBar));
	}
	public partial class AxisScrollBarThumb : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty IsDraggingProperty = global::System.Windows.DependencyProperty.Register("IsDragging", typeof(bool), typeof(AxisScrollBarThumb));
	}
	public partial class AxisScrollBarThumbResizer : global::DevExpress.Xpf.Charts.AxisScrollBarThumb {
	}
	public partial class AxisTitlePresentation : global::DevExpress.Xpf.Charts.AxisElementTitlePresentation {
	}
	public partial class AxisX3D : global::DevExpress.Xpf.Charts.Axis3D {
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(AxisX3D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(AxisX3D));
		public static readonly global::System.Windows.DependencyProperty QualitativeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("QualitativeScaleOptions", typeof(object), typeof(AxisX3D));
	}
	public partial class AxisY3D : global::DevExpress.Xpf.Charts.Axis3D {
		public static readonly global::System.Windows.DependencyProperty AlwaysShowZeroLevelProperty = global::System.Windows.DependencyProperty.Register("AlwaysShowZeroLevel", typeof(bool), typeof(AxisY3D));
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(AxisY3D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(AxisY3D));
	}
	public partial class Bar3DPointModel {
	}
	public partial class Bar3DSeriesView : global::DevExpress.Xpf.Charts.Series3DViewBase {
		public static readonly global::System.Windows.DependencyProperty BarModelProperty = global::System.Windows.DependencyProperty.Register("BarModel", typeof(global::DevExpress.Xpf.Charts.Bar3DPointModel), typeof(Bar3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty BarSizeProperty = global::System.Windows.DependencyProperty.Register("BarSize", typeof(global::DevExpress.Xpf.Charts.Bar3DSize), typeof(Bar3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty EqualBarSizeProperty = global::System.Windows.DependencyProperty.Register("EqualBarSize", typeof(object), typeof(Bar3DSeriesView));
	}
	public partial class Bar3DSize {
	}
	public partial class BarMarkerRenderControl : global::DevExpress.Xpf.Charts.MarkerRenderControlBase {
	}
	public partial class BarSideBySideSeries3D : global::DevExpress.Xpf.Charts.BarSeries3D {
	}
	public partial class BorderCandleStick2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class BorderlessFlatPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class BorderlessGradientBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class BorderlessGradientRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class BorderlessSimpleBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class BorderlessSimpleMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class BorderlessSimpleRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class Bubble3DSeriesView : global::DevExpress.Xpf.Charts.Marker3DSeriesView {
		public static readonly global::System.Windows.DependencyProperty AutoSizeProperty = global::System.Windows.DependencyProperty.Register("AutoSize", typeof(global::System.Boolean), typeof(Bubble3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty MaxSizeProperty = global::System.Windows.DependencyProperty.Register("MaxSize", typeof(global::System.Double), typeof(Bubble3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty MinSizeProperty = global::System.Windows.DependencyProperty.Register("MinSize", typeof(global::System.Double), typeof(Bubble3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty WeightProperty = global::System.Windows.DependencyProperty.Register("Weight", typeof(global::System.Double), typeof(Bubble3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty WeightDataMemberProperty = global::System.Windows.DependencyProperty.Register("WeightDataMember", typeof(global::System.String), typeof(Bubble3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty WeightsProperty = global::System.Windows.DependencyProperty.Register("Weights", typeof(object), typeof(Bubble3DSeriesView));
	}
	public partial class BubbleLabelValueToDisplay {
	}
	public partial class CandleStick2DModelPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty ElementsProperty = global::System.Windows.DependencyProperty.Register("Elements", typeof(global::DevExpress.Xpf.Charts.CandleStickElements), typeof(CandleStick2DModelPanel));
	}
	public partial class CandleStickElements {
	}
	public partial class CandleStickFillMode {
	}
	public partial class Chart3DContainer {
	}
	public partial class Chart3DControl : global::DevExpress.Xpf.Charts.ChartControlBase {
		public static readonly global::System.Windows.DependencyProperty AggregateFunctionProperty = global::System.Windows.DependencyProperty.Register("AggregateFunction", typeof(object), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty AspectRatioProperty = global::System.Windows.DependencyProperty.Register("AspectRatio", typeof(global::System.Windows.Media.Media3D.Size3D), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ContentTransformProperty = global::System.Windows.DependencyProperty.Register("ContentTransform", typeof(global::System.Windows.Media.Media3D.Transform3D), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairAxisLabelItemsProperty = global::System.Windows.DependencyProperty.Register("CrosshairAxisLabelItems", typeof(object), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairBorderBrushProperty = global::System.Windows.DependencyProperty.Register("CrosshairBorderBrush", typeof(global::System.Windows.Media.Brush), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairOptionsProperty = global::System.Windows.DependencyProperty.Register("CrosshairOptions", typeof(global::DevExpress.Xpf.Charts.Crosshair3DOptions), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairPopupBackgroundProperty = global::System.Windows.DependencyProperty.Register("CrosshairPopupBackground", typeof(global::System.Windows.Media.Brush), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelForegroundProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelForeground", typeof(global::System.Windows.Media.Brush), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelItems", typeof(object), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelTemplate", typeof(global::System.Windows.DataTemplate), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty DomainBrushProperty = global::System.Windows.DependencyProperty.Register("DomainBrush", typeof(global::System.Windows.Media.Brush), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty EnableRuntimeRotationProperty = global::System.Windows.DependencyProperty.Register("EnableRuntimeRotation", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty EnableRuntimeScrollingProperty = global::System.Windows.DependencyProperty.Register("EnableRuntimeScrolling", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty EnableRuntimeZoomingProperty = global::System.Windows.DependencyProperty.Register("EnableRuntimeZooming", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollPercent", typeof(double), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty LightingCollectionProperty = global::System.Windows.DependencyProperty.Register("LightingCollection", typeof(global::DevExpress.Xpf.Charts.LightingCollection), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty PerspectiveAngleProperty = global::System.Windows.DependencyProperty.Register("PerspectiveAngle", typeof(double), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty PlaneDepthFixedProperty = global::System.Windows.DependencyProperty.Register("PlaneDepthFixed", typeof(double), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty SeriesSourceProperty = global::System.Windows.DependencyProperty.Register("SeriesSource", typeof(global::DevExpress.Xpf.Charts.Series3DSourceBase), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ShowXOYPlaneProperty = global::System.Windows.DependencyProperty.Register("ShowXOYPlane", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ShowXOZPlaneProperty = global::System.Windows.DependencyProperty.Register("ShowXOZPlane", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ShowYOZPlaneProperty = global::System.Windows.DependencyProperty.Register("ShowYOZPlane", typeof(bool), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollPercent", typeof(double), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty XAxisProperty = global::System.Windows.DependencyProperty.Register("XAxis", typeof(global::DevExpress.Xpf.Charts.XAxis3D), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty YAxisProperty = global::System.Windows.DependencyProperty.Register("YAxis", typeof(global::DevExpress.Xpf.Charts.YAxis3D), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ZAxisProperty = global::System.Windows.DependencyProperty.Register("ZAxis", typeof(global::DevExpress.Xpf.Charts.ZAxis3D), typeof(Chart3DControl));
		public static readonly global::System.Windows.DependencyProperty ZoomPercentProperty = global::System.Windows.DependencyProperty.Register("ZoomPercent", typeof(double), typeof(Chart3DControl));
	}
	public partial class Chart3DNonVisualElement : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
	}
	public partial class Chart3DSourceBase : global::DevExpress.Xpf.Charts.Chart3DNonVisualElement {
	}
	public partial class ChartAnimation : global::DevExpress.Xpf.Charts.ChartElement {
	}
	public partial class ChartAnimationCollection {
	}
	public partial class ChartAnimationMode {
	}
	public partial class ChartAnimationRecord : global::DevExpress.Xpf.Charts.ChartElement {
		public static readonly global::System.Windows.DependencyProperty AnimationsProperty = global::System.Windows.DependencyProperty.Register("Animations", typeof(global::DevExpress.Xpf.Charts.ChartAnimationCollection), typeof(ChartAnimationRecord));
		public static readonly global::System.Windows.DependencyProperty ProgressProperty = global::System.Windows.DependencyProperty.Register("Progress", typeof(double), typeof(ChartAnimationRecord));
	}
	public partial class ChartAnimationRecordCollection {
	}
	public partial class ChartBaseLayoutElement : global::System.Windows.Controls.Panel {
	}
	public partial class ChartColorizerBase {
	}
	public partial class ChartContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class ChartContentPresenter : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class ChartControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AutoLayoutProperty = global::System.Windows.DependencyProperty.Register("AutoLayout", typeof(bool), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairEnabledProperty = global::System.Windows.DependencyProperty.Register("CrosshairEnabled", typeof(object), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelItemTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairSeriesLabelPrintingTemplateProperty = global::System.Windows.DependencyProperty.Register("CrosshairSeriesLabelPrintingTemplate", typeof(global::System.Windows.DataTemplate), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty LegendItemTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty LegendItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("LegendItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty LegendItemsSourceProperty = global::System.Windows.DependencyProperty.Register("LegendItemsSource", typeof(global::System.Collections.IEnumerable), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty LegendsProperty = global::System.Windows.DependencyProperty.Register("Legends", typeof(object), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty PaletteProperty = global::System.Windows.DependencyProperty.Register("Palette", typeof(object), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty PrintOptionsProperty = global::System.Windows.DependencyProperty.Register("PrintOptions", typeof(global::DevExpress.Xpf.Charts.ChartPrintOptions), typeof(ChartControlBase));
		public static readonly global::System.Windows.DependencyProperty TitlesProperty = global::System.Windows.DependencyProperty.Register("Titles", typeof(object), typeof(ChartControlBase));
	}
	public partial class ChartElementItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(object), typeof(ChartElementItemsControl));
	}
	public partial class ChartElementPanelBase : global::System.Windows.Controls.Panel {
	}
	public partial class ChartItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class ChartItemsPanelBase : global::System.Windows.Controls.Panel {
	}
	public partial class ChartMirrorControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsPseudo3DProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsPseudo3D", typeof(global::System.Boolean), typeof(ChartMirrorControl));
		public static readonly global::System.Windows.DependencyProperty MirrorBrushProperty = global::System.Windows.DependencyProperty.RegisterAttached("MirrorBrush", typeof(global::System.Windows.Media.Brush), typeof(ChartMirrorControl));
		public static readonly global::System.Windows.DependencyProperty MirrorOpacityBrushProperty = global::System.Windows.DependencyProperty.RegisterAttached("MirrorOpacityBrush", typeof(global::System.Windows.Media.Brush), typeof(ChartMirrorControl));
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.RegisterAttached("Series", typeof(global::System.Windows.UIElement), typeof(ChartMirrorControl));
	}
	public partial class ChartNonVisualElement : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
	}
	public partial class ChartNotificationElement : global::DevExpress.Xpf.Charts.ChartElement {
	}
	public partial class ChartPrintOptions {
	}
	public partial class ChartTextElement : global::DevExpress.Xpf.Charts.ChartElement {
		public static readonly global::System.Windows.DependencyProperty ElementTemplateProperty = global::System.Windows.DependencyProperty.Register("ElementTemplate", typeof(object), typeof(ChartTextElement));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(ChartTextElement));
	}
	public partial class ChartToolTipController {
	}
	public partial class CircleMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class CircularAxisX2D : global::DevExpress.Xpf.Charts.AxisBase {
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(CircularAxisX2D));
	}
	public partial class CircularDiagram2DItemsControl : global::DevExpress.Xpf.Charts.Diagram2DItemsControl {
		public static readonly global::System.Windows.DependencyProperty AxisItemsProperty = global::System.Windows.DependencyProperty.Register("AxisItems", typeof(object), typeof(CircularDiagram2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(object), typeof(CircularDiagram2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty DiagramContentProperty = global::System.Windows.DependencyProperty.Register("DiagramContent", typeof(object), typeof(CircularDiagram2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(CircularDiagram2DItemsControl));
	}
	public partial class CircularDiagram2DPanel : global::System.Windows.Controls.Panel {
	}
	public partial class CircularDiagram2DSeriesPanel : global::System.Windows.Controls.Panel {
	}
	public partial class CircularDiagramRotationDirection {
	}
	public partial class CircularDiagramShapeStyle {
	}
	public partial class CircularDomainPanel : global::DevExpress.Xpf.Charts.SimplePanel {
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(object), typeof(CircularDomainPanel));
	}
	public partial class CircularLineScatterSeries2D : global::DevExpress.Xpf.Charts.CircularLineSeries2D {
	}
	public partial class Colorizer3DBase {
	}
	public partial class ConjunctionTypes {
	}
	public partial class ConstantLineItem {
	}
	public partial class ConstantLinePresentation {
	}
	public partial class ConstantLineTitleItem {
	}
	public partial class ConstantLineTitleItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class ConstantLineTitlePanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class ConstantLineTitlePresentation : global::DevExpress.Xpf.Charts.AxisElementTitlePresentation {
	}
	public partial class ConstantLinesItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class CrossMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class Crosshair3DAxisLabelItem {
	}
	public partial class Crosshair3DOptions {
	}
	public partial class CrosshairAxisLabelItem {
	}
	public partial class CrosshairAxisLabelOptions {
	}
	public partial class CrosshairAxisLabelsPanel : global::System.Windows.Controls.Panel {
	}
	public partial class CrosshairLabelsPanel : global::System.Windows.Controls.Panel {
	}
	public partial class CrosshairLinePresentationData {
	}
	public partial class CrosshairLinesRenderControl : global::System.Windows.FrameworkElement {
		public static readonly global::System.Windows.DependencyProperty LineItemsProperty = global::System.Windows.DependencyProperty.Register("LineItems", typeof(object), typeof(CrosshairLinesRenderControl));
	}
	public partial class CrosshairSeriesLabelItem {
	}
	public partial class CupidPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class CustomAggregateFunction {
	}
	public partial class CustomCandleStickModelControl : global::DevExpress.Xpf.Charts.CustomModelControl {
		public static readonly global::System.Windows.DependencyProperty BottomStickTemplateProperty = global::System.Windows.DependencyProperty.Register("BottomStickTemplate", typeof(object), typeof(CustomCandleStickModelControl));
		public static readonly global::System.Windows.DependencyProperty CandleTemplateProperty = global::System.Windows.DependencyProperty.Register("CandleTemplate", typeof(object), typeof(CustomCandleStickModelControl));
		public static readonly global::System.Windows.DependencyProperty InvertedCandleTemplateProperty = global::System.Windows.DependencyProperty.Register("InvertedCandleTemplate", typeof(object), typeof(CustomCandleStickModelControl));
		public static readonly global::System.Windows.DependencyProperty TopStickTemplateProperty = global::System.Windows.DependencyProperty.Register("TopStickTemplate", typeof(object), typeof(CustomCandleStickModelControl));
	}
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// CustomDrawCrosshairEventArgs, which carries the crosshair elements a handler can restyle. A
	/// handler written against the stub sees none of them.
	/// </summary>
	public delegate void CustomDrawCrosshairEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// CustomDrawSeriesEventArgs, the type with Series and DrawOptions declared in the draw-events
	/// stub. A handler must cast to reach those members with this delegate.
	/// </summary>
	public delegate void CustomDrawSeriesEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// CustomDrawSeriesPointEventArgs, which carries the point, its series, DrawOptions and the
	/// label texts. A handler can change the colour and labels only through that type.
	/// </summary>
	public delegate void CustomDrawSeriesPointEventHandler(object sender, global::System.EventArgs e);
	public partial class CustomModelControl : global::DevExpress.Xpf.Charts.ModelControl {
	}
	public partial class CustomPie2DModelControl : global::DevExpress.Xpf.Charts.CustomModelControl {
	}
	public partial class CustomStockModelControl : global::DevExpress.Xpf.Charts.CustomModelControl {
		public static readonly global::System.Windows.DependencyProperty CenterLineTemplateProperty = global::System.Windows.DependencyProperty.Register("CenterLineTemplate", typeof(object), typeof(CustomStockModelControl));
		public static readonly global::System.Windows.DependencyProperty CloseLineTemplateProperty = global::System.Windows.DependencyProperty.Register("CloseLineTemplate", typeof(object), typeof(CustomStockModelControl));
		public static readonly global::System.Windows.DependencyProperty OpenLineTemplateProperty = global::System.Windows.DependencyProperty.Register("OpenLineTemplate", typeof(object), typeof(CustomStockModelControl));
	}
	public delegate void CustomizeSeriesEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomizeTotalLabelEventHandler(object sender, global::System.EventArgs e);
	public partial class DateTimeMeasurementUnit {
	}
	public partial class DateTimeOptions {
	}
	public partial class Diagram2D : global::DevExpress.Xpf.Charts.Diagram {
	}
	public partial class Diagram2DItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class Diagram3D : global::DevExpress.Xpf.Charts.Diagram {
	}
	public partial class Diagram3DAnimation : global::DevExpress.Xpf.Charts.ChartAnimation {
		public static readonly global::System.Windows.DependencyProperty ActionsProperty = global::System.Windows.DependencyProperty.Register("Actions", typeof(global::DevExpress.Xpf.Charts.Diagram3DAnimationActionCollection), typeof(Diagram3DAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialHorizontalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("InitialHorizontalScrollPercent", typeof(double), typeof(Diagram3DAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialPerspectiveAngleProperty = global::System.Windows.DependencyProperty.Register("InitialPerspectiveAngle", typeof(double), typeof(Diagram3DAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialRotationProperty = global::System.Windows.DependencyProperty.Register("InitialRotation", typeof(global::DevExpress.Xpf.Charts.AnimationRotation), typeof(Diagram3DAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialVerticalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("InitialVerticalScrollPercent", typeof(double), typeof(Diagram3DAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialZoomPercentProperty = global::System.Windows.DependencyProperty.Register("InitialZoomPercent", typeof(double), typeof(Diagram3DAnimation));
	}
	public partial class Diagram3DAnimationAction : global::DevExpress.Xpf.Charts.ChartElement {
	}
	public partial class Diagram3DAnimationActionCollection {
	}
	public partial class Diagram3DHorizontalScrollPercentAction : global::DevExpress.Xpf.Charts.Diagram3DAnimationAction {
		public static readonly global::System.Windows.DependencyProperty FinalHorizontalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("FinalHorizontalScrollPercent", typeof(double), typeof(Diagram3DHorizontalScrollPercentAction));
	}
	public partial class Diagram3DPerspectiveAction : global::DevExpress.Xpf.Charts.Diagram3DAnimationAction {
		public static readonly global::System.Windows.DependencyProperty FinalPerspectiveAngleProperty = global::System.Windows.DependencyProperty.Register("FinalPerspectiveAngle", typeof(double), typeof(Diagram3DPerspectiveAction));
	}
	public partial class Diagram3DRotationAction : global::DevExpress.Xpf.Charts.Diagram3DAnimationAction {
		public static readonly global::System.Windows.DependencyProperty RotationProperty = global::System.Windows.DependencyProperty.Register("Rotation", typeof(global::DevExpress.Xpf.Charts.AnimationRotation), typeof(Diagram3DRotationAction));
	}
	public partial class Diagram3DVerticalScrollPercentAction : global::DevExpress.Xpf.Charts.Diagram3DAnimationAction {
		public static readonly global::System.Windows.DependencyProperty FinalVerticalScrollPercentProperty = global::System.Windows.DependencyProperty.Register("FinalVerticalScrollPercent", typeof(double), typeof(Diagram3DVerticalScrollPercentAction));
	}
	public partial class Diagram3DZoomAction : global::DevExpress.Xpf.Charts.Diagram3DAnimationAction {
		public static readonly global::System.Windows.DependencyProperty FinalZoomPercentProperty = global::System.Windows.DependencyProperty.Register("FinalZoomPercent", typeof(double), typeof(Diagram3DZoomAction));
	}
	public partial class DiagramLightingCollection {
	}
	public partial class DiagramSeriesItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
		public static readonly global::System.Windows.DependencyProperty OwnerProperty = global::System.Windows.DependencyProperty.Register("Owner", typeof(object), typeof(DiagramSeriesItemsControl));
	}
	public partial class DiamondMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class DollarMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class DomainPanel : global::DevExpress.Xpf.Charts.SimplePanel {
		public static readonly global::System.Windows.DependencyProperty PaneProperty = global::System.Windows.DependencyProperty.Register("Pane", typeof(object), typeof(DomainPanel));
	}
	public partial class DropTargetControl : global::System.Windows.Controls.Label {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(DropTargetControl));
	}
	public partial class DropsStock2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class FibonacciLabelItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class FillStyleBase {
	}
	public partial class FlatBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class FlatCandleStick2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class FlatGlassBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class FlatGlassRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class FlatPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class FlatRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class FlatStock2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class Funnel2DLabelPosition {
	}
	public partial class Funnel2DModel {
	}
	public partial class Funnel2DSeriesPointAnimationBase {
	}
	public partial class FunnelSeries2D : global::DevExpress.Xpf.Charts.Series {
		public static readonly global::System.Windows.DependencyProperty ActualBorderProperty = global::System.Windows.DependencyProperty.Register("ActualBorder", typeof(object), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty AlignToCenterProperty = global::System.Windows.DependencyProperty.Register("AlignToCenter", typeof(bool), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty BorderProperty = global::System.Windows.DependencyProperty.Register("Border", typeof(object), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty HeightToWidthRatioProperty = global::System.Windows.DependencyProperty.Register("HeightToWidthRatio", typeof(double), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty HeightToWidthRatioAutoProperty = global::System.Windows.DependencyProperty.Register("HeightToWidthRatioAuto", typeof(bool), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(global::DevExpress.Xpf.Charts.Funnel2DLabelPosition), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.Register("Model", typeof(global::DevExpress.Xpf.Charts.Funnel2DModel), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty PointAnimationProperty = global::System.Windows.DependencyProperty.Register("PointAnimation", typeof(global::DevExpress.Xpf.Charts.Funnel2DSeriesPointAnimationBase), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty PointDistanceProperty = global::System.Windows.DependencyProperty.Register("PointDistance", typeof(int), typeof(FunnelSeries2D));
		public static readonly global::System.Windows.DependencyProperty TitlesProperty = global::System.Windows.DependencyProperty.Register("Titles", typeof(object), typeof(FunnelSeries2D));
	}
	public partial class FunnelSeries2DItemsControl : global::DevExpress.Xpf.Charts.Diagram2DItemsControl {
		public static readonly global::System.Windows.DependencyProperty PointsContainerProperty = global::System.Windows.DependencyProperty.Register("PointsContainer", typeof(object), typeof(FunnelSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.Register("Series", typeof(object), typeof(FunnelSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelProperty = global::System.Windows.DependencyProperty.Register("SeriesLabel", typeof(object), typeof(FunnelSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(FunnelSeries2DItemsControl));
	}
	public partial class FunnelSeries2DPanel : global::System.Windows.Controls.Panel {
	}
	public partial class FunnelSeries2DPointsPanel : global::DevExpress.Xpf.Charts.SimplePanel {
	}
	public partial class FunnelSeriesPresentation : global::DevExpress.Xpf.Charts.SeriesPresentationBase {
	}
	public partial class GeometryMarkerRenderControl : global::DevExpress.Xpf.Charts.MarkerRenderControlBase {
	}
	public partial class GlarePie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class GlassCandleStick2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class GlassCylinderBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
		public static readonly global::System.Windows.DependencyProperty LeftEdgeBaseBrushProperty = global::System.Windows.DependencyProperty.Register("LeftEdgeBaseBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty LeftEdgeSideSurfaceBrushProperty = global::System.Windows.DependencyProperty.Register("LeftEdgeSideSurfaceBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty MiddleEdgeBaseBrushProperty = global::System.Windows.DependencyProperty.Register("MiddleEdgeBaseBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty MiddleEdgeSideSurfaceBrushProperty = global::System.Windows.DependencyProperty.Register("MiddleEdgeSideSurfaceBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty RightEdgeBaseBrushProperty = global::System.Windows.DependencyProperty.Register("RightEdgeBaseBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty RightEdgeSideSurfaceBrushProperty = global::System.Windows.DependencyProperty.Register("RightEdgeSideSurfaceBrush", typeof(object), typeof(GlassCylinderBar2DModelControl));
	}
	public partial class GlassPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class GlossyPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class GradientBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class GradientLegendItemPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty GradientControlProperty = global::System.Windows.DependencyProperty.Register("GradientControl", typeof(global::System.Windows.FrameworkElement), typeof(GradientLegendItemPanel));
	}
	public partial class GradientRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class GridLinesRenderControlBase : global::DevExpress.Xpf.Charts.AxisElementsRenderControlBase {
	}
	public partial class ISimpleDiagram {
	}
	public partial class IndicatorAnimationBase {
	}
	public partial class IndicatorElementsPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class IndicatorItem {
	}
	public partial class IndicatorItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class IndicatorLabelElementsPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class IndicatorLabelItem {
	}
	public partial class IndicatorLabelPresentation {
	}
	public partial class IndicatorPresentation {
	}
	public partial class IndicatorRenderControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AnimationTransformProperty = global::System.Windows.DependencyProperty.RegisterAttached("AnimationTransform", typeof(global::System.Windows.Media.Transform), typeof(IndicatorRenderControl));
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.RegisterAttached("Brush", typeof(global::System.Windows.Media.Brush), typeof(IndicatorRenderControl));
		public static readonly global::System.Windows.DependencyProperty GeometriesProperty = global::System.Windows.DependencyProperty.RegisterAttached("Geometries", typeof(object), typeof(IndicatorRenderControl));
		public static readonly global::System.Windows.DependencyProperty GeometryProperty = global::System.Windows.DependencyProperty.RegisterAttached("Geometry", typeof(global::System.Windows.Media.Geometry), typeof(IndicatorRenderControl));
		public static readonly global::System.Windows.DependencyProperty LineStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("LineStyle", typeof(object), typeof(IndicatorRenderControl));
		public static readonly global::System.Windows.DependencyProperty ThicknessProperty = global::System.Windows.DependencyProperty.RegisterAttached("Thickness", typeof(int), typeof(IndicatorRenderControl));
	}
	public partial class IndicatorsPalette {
	}
	public partial class InterlaceRenderControl : global::DevExpress.Xpf.Charts.AxisElementsRenderControlBase {
	}
	public partial class IntervalPresentation {
	}
	public partial class InvertedTriangleMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class LabelRenderMode {
	}
	public partial class LayoutDirection {
	}
	public partial class LayoutElementPresentation : global::DevExpress.Xpf.Charts.ChartContentPresenter {
	}
	public partial class LegendItemContainer : global::System.Windows.Controls.DockPanel {
	}
	public partial class LegendItemList {
	}
	public partial class LegendItemPresentation {
	}
	public partial class LegendItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
		public static readonly global::System.Windows.DependencyProperty LegendItemsProperty = global::System.Windows.DependencyProperty.Register("LegendItems", typeof(global::DevExpress.Xpf.Charts.LegendItemList), typeof(LegendItemsControl));
		public static readonly global::System.Windows.DependencyProperty ReverseItemsProperty = global::System.Windows.DependencyProperty.Register("ReverseItems", typeof(bool), typeof(LegendItemsControl));
	}
	public partial class LegendsPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class LightingCollection {
	}
	public partial class LineMarkerRenderControl : global::DevExpress.Xpf.Charts.MarkerRenderControlBase {
	}
	public partial class LineScatterSeries2D : global::DevExpress.Xpf.Charts.LineSeries2D {
	}
	public partial class LineStepLegendItemPresentation : global::DevExpress.Xpf.Charts.LegendItemPresentation {
		public static readonly global::System.Windows.DependencyProperty InvertedStepProperty = global::System.Windows.DependencyProperty.Register("InvertedStep", typeof(bool), typeof(LineStepLegendItemPresentation));
	}
	public partial class MajorGridLinesRenderControl : global::DevExpress.Xpf.Charts.GridLinesRenderControlBase {
	}
	public partial class Marker3DLabelPosition {
	}
	public partial class Marker3DPointModel {
	}
	public partial class Marker3DSeriesView : global::DevExpress.Xpf.Charts.Series3DViewBase {
		public static readonly global::System.Windows.DependencyProperty LabelPositionProperty = global::System.Windows.DependencyProperty.Register("LabelPosition", typeof(global::DevExpress.Xpf.Charts.Marker3DLabelPosition), typeof(Marker3DSeriesView));
		public static readonly global::System.Windows.DependencyProperty MarkerModelProperty = global::System.Windows.DependencyProperty.Register("MarkerModel", typeof(global::DevExpress.Xpf.Charts.Marker3DPointModel), typeof(Marker3DSeriesView));
	}
	public partial class MarkerRenderControlBase : global::System.Windows.FrameworkElement {
	}
	public partial class MinorGridLinesRenderControl : global::DevExpress.Xpf.Charts.GridLinesRenderControlBase {
	}
	public partial class ModelControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty FlippedProperty = global::System.Windows.DependencyProperty.RegisterAttached("Flipped", typeof(bool), typeof(ModelControl));
		public static readonly global::System.Windows.DependencyProperty PresentationDataProperty = global::System.Windows.DependencyProperty.RegisterAttached("PresentationData", typeof(object), typeof(ModelControl));
	}
	public partial class NavigationLayer : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ChartControlProperty = global::System.Windows.DependencyProperty.Register("ChartControl", typeof(object), typeof(NavigationLayer));
	}
	public partial class NavigationOptions {
	}
	public partial class NavigationOptions3D {
	}
	public partial class NestedDonut2DGroup {
	}
	public partial class NestedDonut2DGroupItemsControl : global::DevExpress.Xpf.Charts.Diagram2DItemsControl {
		public static readonly global::System.Windows.DependencyProperty NestedDonutGroupProperty = global::System.Windows.DependencyProperty.Register("NestedDonutGroup", typeof(global::DevExpress.Xpf.Charts.NestedDonut2DGroup), typeof(NestedDonut2DGroupItemsControl));
	}
	public partial class NestedDonut2DGroupPanel : global::System.Windows.Controls.Panel {
	}
	public partial class NestedDonut2DGroupPresentation {
	}
	public partial class NumericOptions {
	}
	public partial class OutsetBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class OutsetRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class PaneItemsControl : global::DevExpress.Xpf.Charts.Diagram2DItemsControl {
		public static readonly global::System.Windows.DependencyProperty AnnotationContainerProperty = global::System.Windows.DependencyProperty.Register("AnnotationContainer", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty AxisXScrollBarItemProperty = global::System.Windows.DependencyProperty.Register("AxisXScrollBarItem", typeof(global::DevExpress.Xpf.Charts.ScrollBarItem), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty AxisYScrollBarItemProperty = global::System.Windows.DependencyProperty.Register("AxisYScrollBarItem", typeof(global::DevExpress.Xpf.Charts.ScrollBarItem), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty CrosshairContainerProperty = global::System.Windows.DependencyProperty.Register("CrosshairContainer", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty LegendsContainerProperty = global::System.Windows.DependencyProperty.Register("LegendsContainer", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty MirrorControlProperty = global::System.Windows.DependencyProperty.Register("MirrorControl", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty PaneProperty = global::System.Windows.DependencyProperty.Register("Pane", typeof(object), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty PaneContentProperty = global::System.Windows.DependencyProperty.Register("PaneContent", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty PaneItemsProperty = global::System.Windows.DependencyProperty.Register("PaneItems", typeof(object), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty Pseudo3DBarSeriesContainerProperty = global::System.Windows.DependencyProperty.Register("Pseudo3DBarSeriesContainer", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty Pseudo3DMirrorControlProperty = global::System.Windows.DependencyProperty.Register("Pseudo3DMirrorControl", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty ScaleBreaksContainerControlProperty = global::System.Windows.DependencyProperty.Register("ScaleBreaksContainerControl", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty SelectionControlProperty = global::System.Windows.DependencyProperty.Register("SelectionControl", typeof(global::System.Windows.UIElement), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(PaneItemsControl));
		public static readonly global::System.Windows.DependencyProperty TotalLabelItemsProperty = global::System.Windows.DependencyProperty.Register("TotalLabelItems", typeof(object), typeof(PaneItemsControl));
	}
	public partial class PentagonMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class PercentOptions {
	}
	public partial class PieSeries2DItemsControl : global::DevExpress.Xpf.Charts.Diagram2DItemsControl {
		public static readonly global::System.Windows.DependencyProperty PointsContainerProperty = global::System.Windows.DependencyProperty.Register("PointsContainer", typeof(object), typeof(PieSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.Register("Series", typeof(object), typeof(PieSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelProperty = global::System.Windows.DependencyProperty.Register("SeriesLabel", typeof(object), typeof(PieSeries2DItemsControl));
		public static readonly global::System.Windows.DependencyProperty SeriesLabelItemsProperty = global::System.Windows.DependencyProperty.Register("SeriesLabelItems", typeof(object), typeof(PieSeries2DItemsControl));
	}
	public partial class PieSeries2DPanel : global::System.Windows.Controls.Panel {
	}
	public partial class PieSeries2DPointsPanel : global::DevExpress.Xpf.Charts.SimplePanel {
	}
	public partial class PieSeries2DPresentation : global::DevExpress.Xpf.Charts.SeriesPresentationBase {
	}
	public partial class PlusMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class Point3DSeriesView : global::DevExpress.Xpf.Charts.Marker3DSeriesView {
		public static readonly global::System.Windows.DependencyProperty MarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MarkerSize", typeof(global::System.Double), typeof(Point3DSeriesView));
	}
	public partial class PointMarkerRenderControl : global::DevExpress.Xpf.Charts.MarkerRenderControlBase {
	}
	public partial class PointModel {
	}
	public partial class PointOptions {
	}
	public partial class PointsContainer : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class PointsContainerPresenter : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(PointsContainerPresenter));
	}
	public partial class PolarAreaSeries2D : global::DevExpress.Xpf.Charts.CircularAreaSeries2D {
	}
	public partial class PolarAxisX2D : global::DevExpress.Xpf.Charts.CircularAxisX2D {
	}
	public partial class PolarAxisY2D : global::DevExpress.Xpf.Charts.CircularAxisY2D {
	}
	public partial class PolarDiagram2D : global::DevExpress.Xpf.Charts.CircularDiagram2D {
		public static readonly global::System.Windows.DependencyProperty AxisXProperty = global::System.Windows.DependencyProperty.Register("AxisX", typeof(global::DevExpress.Xpf.Charts.PolarAxisX2D), typeof(PolarDiagram2D));
		public static readonly global::System.Windows.DependencyProperty AxisYProperty = global::System.Windows.DependencyProperty.Register("AxisY", typeof(global::DevExpress.Xpf.Charts.PolarAxisY2D), typeof(PolarDiagram2D));
	}
	public partial class PolarLineScatterSeries2D : global::DevExpress.Xpf.Charts.CircularLineScatterSeries2D {
	}
	public partial class PolarLineSeries2D : global::DevExpress.Xpf.Charts.CircularLineSeries2D {
	}
	public partial class PolarPointSeries2D : global::DevExpress.Xpf.Charts.CircularSeries2D {
	}
	public partial class PolarRangeAreaSeries2D : global::DevExpress.Xpf.Charts.CircularRangeAreaSeries2D {
		public static readonly global::System.Windows.DependencyProperty DateTimeValue2Property = global::System.Windows.DependencyProperty.Register("DateTimeValue2", typeof(global::System.DateTime), typeof(PolarRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Value2Property = global::System.Windows.DependencyProperty.Register("Value2", typeof(double), typeof(PolarRangeAreaSeries2D));
	}
	public partial class PolygonMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class PredefinedBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class PredefinedMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class PredefinedModelControl : global::DevExpress.Xpf.Charts.ModelControl {
		public static readonly global::System.Windows.DependencyProperty PointColorProperty = global::System.Windows.DependencyProperty.Register("PointColor", typeof(global::System.Windows.Media.Color), typeof(PredefinedModelControl));
	}
	public partial class PredefinedPie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class PredefinedRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class ProjectionOptions {
	}
	public partial class Pseudo3DBarModelPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty SidesProperty = global::System.Windows.DependencyProperty.Register("Sides", typeof(global::DevExpress.Xpf.Charts.SolidSides), typeof(Pseudo3DBarModelPanel));
	}
	public partial class Pseudo3DSeriesPointsPanel : global::DevExpress.Xpf.Charts.SimplePanel {
	}
	public partial class Quasi3DBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// QueryChartCursorEventArgs, through which a handler reads the position and sets the cursor.
	/// With this stub nothing a handler sets reaches the chart.
	/// </summary>
	public delegate void QueryChartCursorEventHandler(object sender, global::System.EventArgs e);
	public partial class RadarAreaSeries2D : global::DevExpress.Xpf.Charts.CircularAreaSeries2D {
	}
	public partial class RadarAxisX2D : global::DevExpress.Xpf.Charts.CircularAxisX2D {
		/// <summary>
		/// As on Axis, the unit type is an empty class in this stub where the library has an enum.
		/// A named time unit set from a style therefore has no value to become here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty DateTimeGridAlignmentProperty = global::System.Windows.DependencyProperty.Register("DateTimeGridAlignment", typeof(global::DevExpress.Xpf.Charts.DateTimeMeasurementUnit), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeMeasureUnitProperty = global::System.Windows.DependencyProperty.Register("DateTimeMeasureUnit", typeof(global::DevExpress.Xpf.Charts.DateTimeMeasurementUnit), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeOptions", typeof(global::DevExpress.Xpf.Charts.DateTimeOptions), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("DateTimeScaleOptions", typeof(object), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty LogarithmicProperty = global::System.Windows.DependencyProperty.Register("Logarithmic", typeof(bool), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty LogarithmicBaseProperty = global::System.Windows.DependencyProperty.Register("LogarithmicBase", typeof(double), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty QualitativeScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("QualitativeScaleOptions", typeof(object), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty RangeProperty = global::System.Windows.DependencyProperty.Register("Range", typeof(global::DevExpress.Xpf.Charts.AxisRange), typeof(RadarAxisX2D));
		public static readonly global::System.Windows.DependencyProperty WholeRangeProperty = global::System.Windows.DependencyProperty.Register("WholeRange", typeof(object), typeof(RadarAxisX2D));
	}
	public partial class RadarAxisY2D : global::DevExpress.Xpf.Charts.CircularAxisY2D {
	}
	public partial class RadarDiagram2D : global::DevExpress.Xpf.Charts.CircularDiagram2D {
		public static readonly global::System.Windows.DependencyProperty AxisXProperty = global::System.Windows.DependencyProperty.Register("AxisX", typeof(global::DevExpress.Xpf.Charts.RadarAxisX2D), typeof(RadarDiagram2D));
		public static readonly global::System.Windows.DependencyProperty AxisYProperty = global::System.Windows.DependencyProperty.Register("AxisY", typeof(global::DevExpress.Xpf.Charts.RadarAxisY2D), typeof(RadarDiagram2D));
	}
	public partial class RadarLineScatterSeries2D : global::DevExpress.Xpf.Charts.CircularLineScatterSeries2D {
	}
	public partial class RadarLineSeries2D : global::DevExpress.Xpf.Charts.CircularLineSeries2D {
	}
	public partial class RadarPointSeries2D : global::DevExpress.Xpf.Charts.CircularSeries2D {
	}
	public partial class RadarRangeAreaSeries2D : global::DevExpress.Xpf.Charts.CircularRangeAreaSeries2D {
		public static readonly global::System.Windows.DependencyProperty DateTimeValue2Property = global::System.Windows.DependencyProperty.Register("DateTimeValue2", typeof(global::System.DateTime), typeof(RadarRangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Value2Property = global::System.Windows.DependencyProperty.Register("Value2", typeof(double), typeof(RadarRangeAreaSeries2D));
	}
	public partial class RangeAreaLabelKind {
	}
	public partial class RangeAreaSeries2D : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualBorder1Property = global::System.Windows.DependencyProperty.RegisterAttached("ActualBorder1", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty ActualBorder2Property = global::System.Windows.DependencyProperty.RegisterAttached("ActualBorder2", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Border1Property = global::System.Windows.DependencyProperty.RegisterAttached("Border1", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Border2Property = global::System.Windows.DependencyProperty.RegisterAttached("Border2", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty DateTimeValue2Property = global::System.Windows.DependencyProperty.RegisterAttached("DateTimeValue2", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelKindProperty = global::System.Windows.DependencyProperty.RegisterAttached("LabelKind", typeof(global::DevExpress.Xpf.Charts.RangeAreaLabelKind), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty LabelValueSeparatorProperty = global::System.Windows.DependencyProperty.RegisterAttached("LabelValueSeparator", typeof(string), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty LegendValueSeparatorProperty = global::System.Windows.DependencyProperty.RegisterAttached("LegendValueSeparator", typeof(string), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker1ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker1Model", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker1SizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker1Size", typeof(int), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker1VisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker1Visible", typeof(bool), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker2ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker2Model", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker2SizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker2Size", typeof(int), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Marker2VisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("Marker2Visible", typeof(bool), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty MaxValueAngleProperty = global::System.Windows.DependencyProperty.RegisterAttached("MaxValueAngle", typeof(double), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty MinValueAngleProperty = global::System.Windows.DependencyProperty.RegisterAttached("MinValueAngle", typeof(double), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty PointAnimationProperty = global::System.Windows.DependencyProperty.RegisterAttached("PointAnimation", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty SeriesAnimationProperty = global::System.Windows.DependencyProperty.RegisterAttached("SeriesAnimation", typeof(object), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty TransparencyProperty = global::System.Windows.DependencyProperty.RegisterAttached("Transparency", typeof(double), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Value2Property = global::System.Windows.DependencyProperty.RegisterAttached("Value2", typeof(double), typeof(RangeAreaSeries2D));
		public static readonly global::System.Windows.DependencyProperty Value2DataMemberProperty = global::System.Windows.DependencyProperty.RegisterAttached("Value2DataMember", typeof(string), typeof(RangeAreaSeries2D));
	}
	public partial class RangeBarLabelKind {
	}
	public partial class RangeBarOverlappedSeries2D : global::DevExpress.Xpf.Charts.RangeBarSeries2D {
	}
	public partial class RangeBarSideBySideSeries2D : global::DevExpress.Xpf.Charts.RangeBarSeries2D {
	}
	public partial class RingMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class ScaleBreakOptions {
	}
	public partial class ScaleBreaksRenderControl {
	}
	public partial class ScrollBarItem {
	}
	public partial class ScrollBarOptions {
	}
	public partial class ScrollBarPresentation : global::System.Windows.Controls.Control {
	}
	public partial class SelectionControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty IsHighlightedProperty = global::System.Windows.DependencyProperty.Register("IsHighlighted", typeof(bool), typeof(SelectionControl));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(SelectionControl));
	}
	public partial class SelectionGeometryControl : global::DevExpress.Xpf.Charts.SelectionControl {
		public static readonly global::System.Windows.DependencyProperty GeometryProperty = global::System.Windows.DependencyProperty.Register("Geometry", typeof(object), typeof(SelectionGeometryControl));
	}
	public partial class SelectionPresentation : global::DevExpress.Xpf.Charts.SelectionControl {
	}
	public partial class SeparatePaneIndicatorWithPoints : global::DevExpress.Xpf.Charts.SeparatePaneIndicator {
	}
	public partial class Series3D : global::DevExpress.Xpf.Charts.Series3DBase {
		public static readonly global::System.Windows.DependencyProperty DisplayNameProperty = global::System.Windows.DependencyProperty.Register("DisplayName", typeof(string), typeof(Series3D));
		public static readonly global::System.Windows.DependencyProperty PointSourceProperty = global::System.Windows.DependencyProperty.Register("PointSource", typeof(global::DevExpress.Xpf.Charts.SeriesPoint3DSourceBase), typeof(Series3D));
	}
	public partial class Series3DBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualLabelProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualLabel", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CheckableInLegendProperty = global::System.Windows.DependencyProperty.RegisterAttached("CheckableInLegend", typeof(bool), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CheckedInLegendProperty = global::System.Windows.DependencyProperty.RegisterAttached("CheckedInLegend", typeof(bool), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairEnabledProperty = global::System.Windows.DependencyProperty.RegisterAttached("CrosshairEnabled", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelPatternProperty = global::System.Windows.DependencyProperty.RegisterAttached("CrosshairLabelPattern", typeof(string), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("CrosshairLabelTemplate", typeof(global::System.Windows.DataTemplate), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty CrosshairLabelVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("CrosshairLabelVisibility", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty LabelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Label", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty LabelsVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("LabelsVisibility", typeof(bool), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty LegendProperty = global::System.Windows.DependencyProperty.RegisterAttached("Legend", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty LegendTextPatternProperty = global::System.Windows.DependencyProperty.RegisterAttached("LegendTextPattern", typeof(string), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty ShowInLegendProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowInLegend", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.RegisterAttached("View", typeof(global::DevExpress.Xpf.Charts.Series3DViewBase), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("Visible", typeof(bool), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty XArgumentScaleTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("XArgumentScaleType", typeof(object), typeof(Series3DBase));
		public static readonly global::System.Windows.DependencyProperty YArgumentScaleTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("YArgumentScaleType", typeof(object), typeof(Series3DBase));
	}
	public partial class Series3DCollection {
	}
	public partial class Series3DDataSourceAdapter : global::DevExpress.Xpf.Charts.Series3DSourceBase {
		public static readonly global::System.Windows.DependencyProperty ColorDataMemberProperty = global::System.Windows.DependencyProperty.Register("ColorDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty FilterStringProperty = global::System.Windows.DependencyProperty.Register("FilterString", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty HintDataMemberProperty = global::System.Windows.DependencyProperty.Register("HintDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty SeriesDataMemberProperty = global::System.Windows.DependencyProperty.Register("SeriesDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty SeriesTemplateProperty = global::System.Windows.DependencyProperty.Register("SeriesTemplate", typeof(global::DevExpress.Xpf.Charts.Series3DTemplate), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty ValueDataMemberProperty = global::System.Windows.DependencyProperty.Register("ValueDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty XArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("XArgumentDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty YArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("YArgumentDataMember", typeof(string), typeof(Series3DDataSourceAdapter));
		public static readonly global::System.Windows.RoutedEvent CustomizeSeriesEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomizeSeries", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Charts.CustomizeSeriesEventHandler), typeof(Series3DDataSourceAdapter));
	}
	public partial class Series3DSourceBase : global::DevExpress.Xpf.Charts.Chart3DSourceBase {
	}
	public partial class Series3DStorage : global::DevExpress.Xpf.Charts.Series3DSourceBase {
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.Register("Series", typeof(global::DevExpress.Xpf.Charts.Series3DCollection), typeof(Series3DStorage));
	}
	public partial class Series3DTemplate : global::DevExpress.Xpf.Charts.Series3DBase {
	}
	public partial class Series3DViewBase : global::DevExpress.Xpf.Charts.Chart3DNonVisualElement {
		public static readonly global::System.Windows.DependencyProperty ColorizerProperty = global::System.Windows.DependencyProperty.Register("Colorizer", typeof(global::DevExpress.Xpf.Charts.Colorizer3DBase), typeof(Series3DViewBase));
		public static readonly global::System.Windows.DependencyProperty LegendMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("LegendMarkerTemplate", typeof(object), typeof(Series3DViewBase));
	}
	public partial class SeriesAnimation : global::DevExpress.Xpf.Charts.ChartAnimation {
		public static readonly global::System.Windows.DependencyProperty ActionsProperty = global::System.Windows.DependencyProperty.Register("Actions", typeof(global::DevExpress.Xpf.Charts.SeriesAnimationActionCollection), typeof(SeriesAnimation));
		public static readonly global::System.Windows.DependencyProperty TargetSeriesProperty = global::System.Windows.DependencyProperty.Register("TargetSeries", typeof(object), typeof(SeriesAnimation));
	}
	public partial class SeriesAnimationAction : global::DevExpress.Xpf.Charts.ChartElement {
	}
	public partial class SeriesAnimationActionCollection {
	}
	public partial class SeriesItem {
	}
	public partial class SeriesLabelConnectorPresentation {
	}
	public partial class SeriesLabelForChartModel : global::System.Windows.Controls.Control {
	}
	public partial class SeriesLabelItem {
	}
	public partial class SeriesLabelPresentation : global::DevExpress.Xpf.Charts.SeriesLabelPresentationBase {
	}
	public partial class SeriesLabelPresentationBase {
	}
	public partial class SeriesPoint3DCollection {
	}
	public partial class SeriesPoint3DDataSourceAdapter : global::DevExpress.Xpf.Charts.SeriesPoint3DSourceBase {
		public static readonly global::System.Windows.DependencyProperty ColorDataMemberProperty = global::System.Windows.DependencyProperty.Register("ColorDataMember", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty FilterStringProperty = global::System.Windows.DependencyProperty.Register("FilterString", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty HintDataMemberProperty = global::System.Windows.DependencyProperty.Register("HintDataMember", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty ValueDataMemberProperty = global::System.Windows.DependencyProperty.Register("ValueDataMember", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty XArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("XArgumentDataMember", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
		public static readonly global::System.Windows.DependencyProperty YArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("YArgumentDataMember", typeof(string), typeof(SeriesPoint3DDataSourceAdapter));
	}
	public partial class SeriesPoint3DMatrixAdapter : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsCorrectDimensionProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsCorrectDimension", typeof(bool), typeof(SeriesPoint3DMatrixAdapter));
		public static readonly global::System.Windows.DependencyProperty ValuesProperty = global::System.Windows.DependencyProperty.RegisterAttached("Values", typeof(object), typeof(SeriesPoint3DMatrixAdapter));
		public static readonly global::System.Windows.DependencyProperty XArgumentsProperty = global::System.Windows.DependencyProperty.RegisterAttached("XArguments", typeof(global::System.Collections.IEnumerable), typeof(SeriesPoint3DMatrixAdapter));
		public static readonly global::System.Windows.DependencyProperty YArgumentsProperty = global::System.Windows.DependencyProperty.RegisterAttached("YArguments", typeof(global::System.Collections.IEnumerable), typeof(SeriesPoint3DMatrixAdapter));
	}
	public partial class SeriesPoint3DSourceBase : global::DevExpress.Xpf.Charts.Chart3DSourceBase {
	}
	public partial class SeriesPoint3DStorage : global::DevExpress.Xpf.Charts.SeriesPoint3DSourceBase {
		public static readonly global::System.Windows.DependencyProperty PointsProperty = global::System.Windows.DependencyProperty.Register("Points", typeof(global::DevExpress.Xpf.Charts.SeriesPoint3DCollection), typeof(SeriesPoint3DStorage));
	}
	public partial class SeriesPointAnimation : global::DevExpress.Xpf.Charts.ChartAnimation {
		public static readonly global::System.Windows.DependencyProperty ActionsProperty = global::System.Windows.DependencyProperty.Register("Actions", typeof(global::DevExpress.Xpf.Charts.SeriesPointAnimationActionCollection), typeof(SeriesPointAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialNumericalArgumentProperty = global::System.Windows.DependencyProperty.Register("InitialNumericalArgument", typeof(object), typeof(SeriesPointAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialNumericalValueProperty = global::System.Windows.DependencyProperty.Register("InitialNumericalValue", typeof(object), typeof(SeriesPointAnimation));
		public static readonly global::System.Windows.DependencyProperty InitialRotationProperty = global::System.Windows.DependencyProperty.Register("InitialRotation", typeof(global::DevExpress.Xpf.Charts.AnimationRotation), typeof(SeriesPointAnimation));
		public static readonly global::System.Windows.DependencyProperty TargetSeriesPointProperty = global::System.Windows.DependencyProperty.Register("TargetSeriesPoint", typeof(object), typeof(SeriesPointAnimation));
	}
	public partial class SeriesPointAnimationAction : global::DevExpress.Xpf.Charts.ChartElement {
	}
	public partial class SeriesPointAnimationActionCollection {
	}
	public partial class SeriesPointItem {
	}
	public partial class SeriesPointItemContainer : global::System.Windows.Controls.Panel {
	}
	public partial class SeriesPointItemPresentation : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Model", typeof(global::DevExpress.Xpf.Charts.PointModel), typeof(SeriesPointItemPresentation));
		public static readonly global::System.Windows.DependencyProperty PointItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("PointItem", typeof(global::DevExpress.Xpf.Charts.SeriesPointItem), typeof(SeriesPointItemPresentation));
	}
	public partial class SeriesPointRotationAction : global::DevExpress.Xpf.Charts.SeriesPointAnimationAction {
		public static readonly global::System.Windows.DependencyProperty RotationProperty = global::System.Windows.DependencyProperty.Register("Rotation", typeof(global::DevExpress.Xpf.Charts.AnimationRotation), typeof(SeriesPointRotationAction));
	}
	public partial class SeriesPresentation : global::DevExpress.Xpf.Charts.SeriesPresentationBase {
	}
	public partial class SeriesPresentationBase {
	}
	public partial class SeriesSelectionMode {
	}
	public partial class SeriesSeriesPointsAction : global::DevExpress.Xpf.Charts.SeriesAnimationAction {
		public static readonly global::System.Windows.DependencyProperty DelayPercentageProperty = global::System.Windows.DependencyProperty.Register("DelayPercentage", typeof(double), typeof(SeriesSeriesPointsAction));
		public static readonly global::System.Windows.DependencyProperty EqualSpeedProperty = global::System.Windows.DependencyProperty.Register("EqualSpeed", typeof(bool), typeof(SeriesSeriesPointsAction));
		public static readonly global::System.Windows.DependencyProperty SequentialProperty = global::System.Windows.DependencyProperty.Register("Sequential", typeof(bool), typeof(SeriesSeriesPointsAction));
	}
	public partial class SeriesTemplateHolderControl : global::DevExpress.Xpf.Charts.ChartContentControl {
	}
	public partial class SimpleBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class SimpleCandleStick2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class SimpleDiagram2D : global::DevExpress.Xpf.Charts.Diagram2D {
	}
	public partial class SimpleDiagram2DItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(global::DevExpress.Xpf.Charts.SimpleDiagram2D), typeof(SimpleDiagram2DItemsControl));
	}
	public partial class SimpleDiagram2DPanel : global::System.Windows.Controls.Panel {
	}
	public partial class SimpleDiagram3D : global::DevExpress.Xpf.Charts.Diagram3D {
		public static readonly global::System.Windows.DependencyProperty DimensionProperty = global::System.Windows.DependencyProperty.Register("Dimension", typeof(int), typeof(SimpleDiagram3D));
		public static readonly global::System.Windows.DependencyProperty LayoutDirectionProperty = global::System.Windows.DependencyProperty.Register("LayoutDirection", typeof(global::DevExpress.Xpf.Charts.LayoutDirection), typeof(SimpleDiagram3D));
	}
	public partial class SimpleDiagramItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class SimpleDiagramPanel : global::DevExpress.Xpf.Charts.SimpleDiagramPanelBase {
		public static readonly global::System.Windows.DependencyProperty SimpleDiagramProperty = global::System.Windows.DependencyProperty.Register("SimpleDiagram", typeof(global::DevExpress.Xpf.Charts.ISimpleDiagram), typeof(SimpleDiagramPanel));
	}
	public partial class SimpleDiagramPanelBase : global::System.Windows.Controls.Panel {
	}
	public partial class SimpleFunnel2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
		public static readonly global::System.Windows.DependencyProperty BorderProperty = global::System.Windows.DependencyProperty.Register("Border", typeof(object), typeof(SimpleFunnel2DModelControl));
		public static readonly global::System.Windows.DependencyProperty BorderGeometryProperty = global::System.Windows.DependencyProperty.Register("BorderGeometry", typeof(object), typeof(SimpleFunnel2DModelControl));
		public static readonly global::System.Windows.DependencyProperty PointGeometryProperty = global::System.Windows.DependencyProperty.Register("PointGeometry", typeof(object), typeof(SimpleFunnel2DModelControl));
	}
	public partial class SimpleMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class SimplePanel : global::System.Windows.Controls.Panel {
	}
	public partial class SimplePie2DModelControl : global::DevExpress.Xpf.Charts.PredefinedPie2DModelControl {
	}
	public partial class SimpleRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class SolidSides {
	}
	public partial class SquareMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class StackedBarTotalLabelConnectorPresentation {
	}
	public partial class StackedBarTotalLabelItem {
	}
	public partial class StackedBarTotalLabelPresentation : global::DevExpress.Xpf.Charts.SeriesLabelPresentationBase {
	}
	public partial class StarMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class SteelColumnBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
		public static readonly global::System.Windows.DependencyProperty InnerBottomBrushProperty = global::System.Windows.DependencyProperty.Register("InnerBottomBrush", typeof(object), typeof(SteelColumnBar2DModelControl));
		public static readonly global::System.Windows.DependencyProperty InnerTopBrushProperty = global::System.Windows.DependencyProperty.Register("InnerTopBrush", typeof(object), typeof(SteelColumnBar2DModelControl));
	}
	public partial class Stock2DModelPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty ElementsProperty = global::System.Windows.DependencyProperty.Register("Elements", typeof(global::DevExpress.Xpf.Charts.StockElements), typeof(Stock2DModelPanel));
	}
	public partial class StockElements {
	}
	public partial class StockLegendItemPresentation : global::DevExpress.Xpf.Charts.LegendItemPresentation {
		public static readonly global::System.Windows.DependencyProperty ShowOpenCloseProperty = global::System.Windows.DependencyProperty.Register("ShowOpenClose", typeof(object), typeof(StockLegendItemPresentation));
	}
	public partial class StockLevel {
	}
	public partial class StripItem {
	}
	public partial class StripPresentation {
	}
	public partial class StripsItemsControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
	}
	public partial class SurfaceSeriesView : global::DevExpress.Xpf.Charts.Marker3DSeriesView {
		public static readonly global::System.Windows.DependencyProperty BackFillStyleProperty = global::System.Windows.DependencyProperty.Register("BackFillStyle", typeof(global::DevExpress.Xpf.Charts.FillStyleBase), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty FillStyleProperty = global::System.Windows.DependencyProperty.Register("FillStyle", typeof(global::DevExpress.Xpf.Charts.FillStyleBase), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty MarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MarkerSize", typeof(global::System.Double), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty MarkerVisibleProperty = global::System.Windows.DependencyProperty.Register("MarkerVisible", typeof(global::System.Boolean), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty MaterialProperty = global::System.Windows.DependencyProperty.Register("Material", typeof(global::System.Windows.Media.Media3D.Material), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty MaxDrawingPointCountProperty = global::System.Windows.DependencyProperty.Register("MaxDrawingPointCount", typeof(global::System.Int32), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty VisualizationModeProperty = global::System.Windows.DependencyProperty.Register("VisualizationMode", typeof(global::DevExpress.Xpf.Charts.SurfaceVisualizationMode), typeof(SurfaceSeriesView));
		public static readonly global::System.Windows.DependencyProperty XOYProjectionOptionsProperty = global::System.Windows.DependencyProperty.Register("XOYProjectionOptions", typeof(global::DevExpress.Xpf.Charts.ProjectionOptions), typeof(SurfaceSeriesView));
	}
	public partial class SurfaceVisualizationMode {
	}
	public partial class ThinCandleStick2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class ThinStock2DModelControl : global::DevExpress.Xpf.Charts.PredefinedModelControl {
	}
	public partial class TitleAlignment {
	}
	public partial class TitlesLayoutControl : global::DevExpress.Xpf.Charts.ChartItemsControl {
		public static readonly global::System.Windows.DependencyProperty MasterElementProperty = global::System.Windows.DependencyProperty.Register("MasterElement", typeof(object), typeof(TitlesLayoutControl));
		public static readonly global::System.Windows.DependencyProperty TitlesProperty = global::System.Windows.DependencyProperty.Register("Titles", typeof(object), typeof(TitlesLayoutControl));
	}
	public partial class ToolTipControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ToolTipItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("ToolTipItem", typeof(object), typeof(ToolTipControl));
	}
	public partial class ToolTipOptions {
	}
	public partial class ToolTipPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class TransparentBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedBar2DModelControl {
	}
	public partial class TransparentRangeBar2DModelControl : global::DevExpress.Xpf.Charts.PredefinedRangeBar2DModelControl {
	}
	public partial class TriangleMarker2DModelControl : global::DevExpress.Xpf.Charts.PredefinedMarker2DModelControl {
	}
	public partial class VisibilityInPane : global::DevExpress.Xpf.Charts.ChartNonVisualElement {
		public static readonly global::System.Windows.DependencyProperty PaneProperty = global::System.Windows.DependencyProperty.Register("Pane", typeof(object), typeof(VisibilityInPane));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(VisibilityInPane));
	}
	public partial class VisibilityInPaneCollection {
	}
	public partial class VisualContainer : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.RegisterAttached("Diagram", typeof(object), typeof(VisualContainer));
	}
	public partial class XAxis3D : global::DevExpress.Xpf.Charts.ArgumentAxis3D {
	}
	public partial class XYDiagram2DElementType {
	}
	public partial class XYDiagram2DPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	public partial class XYDiagram2DPanesPanel : global::DevExpress.Xpf.Charts.ChartItemsPanelBase {
	}
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// XYDiagram2DScrollEventArgs, which describes the axes and ranges before and after a scroll.
	/// </summary>
	public delegate void XYDiagram2DScrollEventHandler(object sender, global::System.EventArgs e);
	public partial class XYDiagram2DSeriesPanel : global::System.Windows.Controls.Panel {
	}
	/// <summary>
	/// The argument here is plain EventArgs. In DevExpress this handler receives
	/// XYDiagram2DZoomEventArgs, the type whose OldXRange and OldYRange the draw-events stub
	/// declares. A handler has to cast the argument to reach those ranges.
	/// </summary>
	public delegate void XYDiagram2DZoomEventHandler(object sender, global::System.EventArgs e);
	public partial class YAxis3D : global::DevExpress.Xpf.Charts.ArgumentAxis3D {
	}
	public partial class ZAxis3D : global::DevExpress.Xpf.Charts.Axis3DBase {
		public static readonly global::System.Windows.DependencyProperty AlwaysShowZeroLevelProperty = global::System.Windows.DependencyProperty.Register("AlwaysShowZeroLevel", typeof(object), typeof(ZAxis3D));
		public static readonly global::System.Windows.DependencyProperty NumericScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("NumericScaleOptions", typeof(object), typeof(ZAxis3D));
	}
}
namespace DevExpress.Xpf.Charts.Native {
	public partial class IAxesSource {
	}
	public partial class PaneTargetLegendsCollection {
	}
}
namespace DevExpress.Xpf.Charts.RangeControlClient {
	public partial class ChartBoundRangeControlClient : global::DevExpress.Xpf.Charts.RangeControlClient.ChartRangeControlClientBase {
		public static readonly global::System.Windows.DependencyProperty ChartProperty = global::System.Windows.DependencyProperty.Register("Chart", typeof(object), typeof(ChartBoundRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty ScaleOptionsProperty = global::System.Windows.DependencyProperty.Register("ScaleOptions", typeof(global::DevExpress.Xpf.Charts.RangeControlClient.ScaleOptions), typeof(ChartBoundRangeControlClient));
	}
	public partial class ChartRangeControlClient : global::DevExpress.Xpf.Charts.RangeControlClient.ChartRangeControlClientBase {
		public static readonly global::System.Windows.DependencyProperty ArgumentDataMemberProperty = global::System.Windows.DependencyProperty.Register("ArgumentDataMember", typeof(string), typeof(ChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty ArgumentLabelFormatStringProperty = global::System.Windows.DependencyProperty.Register("ArgumentLabelFormatString", typeof(string), typeof(ChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty GridSpacingProperty = global::System.Windows.DependencyProperty.Register("GridSpacing", typeof(double), typeof(ChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(ChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty ValueDataMemberProperty = global::System.Windows.DependencyProperty.Register("ValueDataMember", typeof(string), typeof(ChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(global::DevExpress.Xpf.Charts.RangeControlClient.RangeControlClientView), typeof(ChartRangeControlClient));
	}
	public partial class ChartRangeControlClientBase : global::DevExpress.Xpf.Charts.ChartElement {
		public static readonly global::System.Windows.DependencyProperty ArgumentLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("ArgumentLabelTemplate", typeof(object), typeof(ChartRangeControlClientBase));
		public static readonly global::System.Windows.DependencyProperty GridLinesBrushProperty = global::System.Windows.DependencyProperty.Register("GridLinesBrush", typeof(object), typeof(ChartRangeControlClientBase));
		public static readonly global::System.Windows.DependencyProperty ShowArgumentLabelsProperty = global::System.Windows.DependencyProperty.Register("ShowArgumentLabels", typeof(bool), typeof(ChartRangeControlClientBase));
		public static readonly global::System.Windows.DependencyProperty ShowGridLinesProperty = global::System.Windows.DependencyProperty.Register("ShowGridLines", typeof(bool), typeof(ChartRangeControlClientBase));
		public static readonly global::System.Windows.DependencyProperty ThumbLabelFormatStringProperty = global::System.Windows.DependencyProperty.Register("ThumbLabelFormatString", typeof(string), typeof(ChartRangeControlClientBase));
	}
	public partial class DateTimeChartRangeControlClient : global::DevExpress.Xpf.Charts.RangeControlClient.ChartRangeControlClient {
		public static readonly global::System.Windows.DependencyProperty GridAlignmentProperty = global::System.Windows.DependencyProperty.Register("GridAlignment", typeof(global::DevExpress.Xpf.Charts.RangeControlClient.DateTimeGridAlignment), typeof(DateTimeChartRangeControlClient));
		/// <summary>
		/// SnapAlignment also uses the stub's empty DateTimeMeasurementUnit class instead of the
		/// library's enum. A time unit given by name cannot convert to it here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SnapAlignmentProperty = global::System.Windows.DependencyProperty.Register("SnapAlignment", typeof(global::DevExpress.Xpf.Charts.DateTimeMeasurementUnit), typeof(DateTimeChartRangeControlClient));
	}
	public partial class DateTimeGridAlignment {
	}
	public partial class NumericChartRangeControlClient : global::DevExpress.Xpf.Charts.RangeControlClient.ChartRangeControlClient {
		public static readonly global::System.Windows.DependencyProperty GridAlignmentProperty = global::System.Windows.DependencyProperty.Register("GridAlignment", typeof(double), typeof(NumericChartRangeControlClient));
		public static readonly global::System.Windows.DependencyProperty SnapAlignmentProperty = global::System.Windows.DependencyProperty.Register("SnapAlignment", typeof(double), typeof(NumericChartRangeControlClient));
	}
	public partial class RangeClientItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class RangeClientItemsPanel : global::System.Windows.Controls.Panel {
	}
	public partial class RangeControlClientAreaView : global::DevExpress.Xpf.Charts.RangeControlClient.RangeControlClientLineView {
		public static readonly global::System.Windows.DependencyProperty AreaOpacityProperty = global::System.Windows.DependencyProperty.Register("AreaOpacity", typeof(double), typeof(RangeControlClientAreaView));
	}
	public partial class RangeControlClientBarView : global::DevExpress.Xpf.Charts.RangeControlClient.RangeControlClientView {
		public static readonly global::System.Windows.DependencyProperty BarDistanceProperty = global::System.Windows.DependencyProperty.Register("BarDistance", typeof(int), typeof(RangeControlClientBarView));
	}
	public partial class RangeControlClientLineView : global::DevExpress.Xpf.Charts.RangeControlClient.RangeControlClientView {
		public static readonly global::System.Windows.DependencyProperty MarkerBrushProperty = global::System.Windows.DependencyProperty.Register("MarkerBrush", typeof(object), typeof(RangeControlClientLineView));
		public static readonly global::System.Windows.DependencyProperty MarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MarkerSize", typeof(int), typeof(RangeControlClientLineView));
		public static readonly global::System.Windows.DependencyProperty ShowMarkersProperty = global::System.Windows.DependencyProperty.Register("ShowMarkers", typeof(bool), typeof(RangeControlClientLineView));
	}
	public partial class RangeControlClientView : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(RangeControlClientView));
	}
	public partial class ScaleOptions {
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
